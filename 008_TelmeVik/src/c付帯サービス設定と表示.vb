''' <summary>
''' Runs a four-mode screen for extra-service charges on care records: per-date editing (page 0),
''' per-user month editing (1), and monthly summaries per date (2) and per user (3).
''' createRiyosyaList loads records into nine-slot c一覧_日常業務_日付別 objects, aggregates them for pages 2
''' and 3, and passes them to the base list; Renew表示用リストBy条件一致 maps the filtered 表示データリスト back onto
''' local arrays. Six combos assign services to six button columns. Clicks and menus edit slots
''' through set付帯サービスコード, and InvokeSaveData rewrites changed 課金情報_リスト values. mIsIgnoreEvent and
''' mIsIgnoreRenew must wrap programmatic control changes so handlers and reloads stay idle.
''' </summary>
Public Class c付帯サービス設定と表示
	Inherits c一覧表示_基本クラス

	''' <summary>
	''' Names the four values mPageNo takes; the code compares mPageNo with the literals 0 to 3
	''' rather than with these members, so each number here must keep its meaning in those
	''' comparisons.
	''' </summary>
	Private Enum en画面ID
		日付別設定_対象日 = 0
		利用者別設定_基準年月 = 1
		月別表示_日付毎 = 2
		月別表示_利用者毎 = 3
	End Enum

	''' <summary>
	''' Page mode copied from Run.PageNo in the constructor; every layout, data-building, drawing,
	''' totalling and printing branch switches on it, so it must stay within 0 to 3.
	''' </summary>
	Private mPageNo As Integer
	''' <summary>
	''' Number of button columns per row. It must match the six combos, labels and bulk buttons
	''' wired in the constructor, because initControls sizes the selected-code array from it and
	''' Display1行分 emits this many slot codes per visible row.
	''' </summary>
	Private m一行当りのボタン数 As Integer = 6

	Private クライアントForm As f付帯サービス設定と表示
	Private mCmb介護保険サービス名称List As ComboBox()
	''' <summary>
	''' Code chosen for each of the six columns, indexed like the combos. "---" marks a column with
	''' no service, and the combo handler stores "" when the blank item is picked. show合計_金額と件数, the
	''' pop-up menu and printing all read it.
	''' </summary>
	Private m選択済み_介護保険サービスコードList(5) As String
	Private m合計件数List As Label()
	Private m合計金額List As Label()
	Private m一括設定ボタンList As Button()


	''' <summary>
	''' Per-user monthly aggregates built for page 3 from every loaded record; the display list
	''' below is the subset the base list currently shows, matched by update key.
	''' </summary>
	Private m月別表示_利用者毎_全利用者分List As c一覧_日常業務_月別表示_利用者毎用()
	Private m月別表示_利用者毎_表示用List As c一覧_日常業務_月別表示_利用者毎用()

	''' <summary>
	''' Per-date aggregates for page 2. createRiyosyaList and Renew表示用リストBy条件一致 replace it with a
	''' compacted array holding only the days that have at least one extra service, in day order.
	''' </summary>
	Private m月別表示_日付毎用List(31) As c一覧_日常業務_月別表示_日付毎用

	''' <summary>
	''' Data object handed to the base class; it gets a fresh GUID as its update key at
	''' construction.
	''' </summary>
	Private mData As cデータ_付帯サービス_ダミー

	''' <summary>
	''' Every record loaded for the current day or month, sorted. The display array holds the
	''' filtered rows in the same order as the on-screen list, so a row index from a list event
	''' indexes it directly.
	''' </summary>
	Private m利用者日付別_全利用者List As c一覧_日常業務_日付別()
	Private m利用者日付別_画面表示用List As c一覧_日常業務_日付別()

	''' <summary>
	''' Per-column unit price and occurrence count, rebuilt by show合計_金額と件数 and passed to the print
	''' routines for their footers.
	''' </summary>
	Private m付帯サービス単価List() As Integer
	Private m付帯サービス件数List() As Integer
	''' <summary>
	''' While True, the combo, date and classification handlers skip their work. Code that fills
	''' controls saves the old value, sets the flag, and restores the old value afterwards, so
	''' nested calls keep the outer setting.
	''' </summary>
	Private mIsIgnoreEvent As Boolean
	''' <summary>
	''' While True, refresh一覧 does not reload the base list; the constructor holds it during the
	''' first data build.
	''' </summary>
	Private mIsIgnoreRenew As Boolean
	''' <summary>
	''' User whose combo history is saved and loaded on page 1. It is updated only after the save
	''' for the previous user has run.
	''' </summary>
	Private mクリック直前_FK_利用者 As String

	''' <summary>
	''' Running totals written by the PrintBody methods and read by the matching footer; each Print
	''' method resets its own group first.
	''' </summary>
	Private m対象日数合計金額 As Integer = 0
	Private m対象日数合計件数 As Integer = 0
	Private m対象月合計金額 As Integer = 0
	Private m対象月合計件数 As Integer = 0
	Private m月別表示日付毎_合計利用者数 As Integer
	Private m月別表示日付毎_合計件数 As Integer
	Private m月別表示日付毎_合計金額 As Integer
	Private m月別表示利用者毎_合計利用回数 As Integer
	Private m月別表示利用者毎_合計件数 As Integer
	Private m月別表示利用者毎_合計金額 As Integer

	Public Overrides Function Getフォーム_クライアント() As Form
		Return クライアントForm
	End Function

	Public Overrides Sub クライアントForm_Nothing()
		クライアントForm = Nothing
	End Sub

	Public Overrides ReadOnly Property 画面_lbl表示件数() As Label
		Get
			Return クライアントForm.lbl表示件数
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_SelectList() As My一覧SelectList
		Get
			Return クライアントForm.My一覧SelectList_日常業務_付帯1.My一覧SelectList1
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_よみSelect() As MySelectYomi
		Get
			Return Nothing
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_基準年月combo() As ComboBox
		Get
			Return Nothing
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_居宅ボタン() As MyButton
		Get
			Return クライアントForm.MyBtn居宅
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_事業所情報combo() As ComboBox
		Get
			Return Nothing
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_担当者combo() As ComboBox
		Get
			Return Nothing
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_無効Check() As CheckBox
		Get
			Return Nothing
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_予防ボタン() As MyButton
		Get
			Return クライアントForm.MyBtn予防
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_Myサービス種類Button() As Myサービス種類ボタン
		Get
			Return クライアントForm.Myサービス種類ボタン1
		End Get
	End Property

	''' <summary>
	''' Stores into Option基準年月 only when the date is not null, so assigning a null date leaves the
	''' previous month in place.
	''' </summary>
	Public Overrides Property 画面_基準年月() As Date
		Get
			Return Option基準年月
		End Get
		Set(ByVal value As Date)
			If Not mAdo.isNullDate(value) Then
				Option基準年月 = value
			End If
		End Set
	End Property

	''' <summary>
	''' Year-month as an integer, taken from the date picker on page 0 or from the base-month combo
	''' on pages 1 to 3. It yields 0 when no month is selected and ignores writes. It branches on
	''' Run.PageNo rather than mPageNo.
	''' </summary>
	Private Property _p対象年月() As Integer
		Get
			With クライアントForm
				If 0 = Run.PageNo Then
					Return fc.d日付関係.西暦YM_Int(.date対象年月日._My日付)
				ElseIf 1 = Run.PageNo OrElse 2 = Run.PageNo OrElse 3 = Run.PageNo Then
					If .cmb基準年月.SelectedItem IsNot Nothing Then
						Return fc.d日付関係.西暦YM_Int(CDate(CType(.cmb基準年月.SelectedItem, cComboData).内部キー))
					End If
				End If
			End With
			Return 0
		End Get
		Set(ByVal value As Integer)
		End Set
	End Property

	''' <summary>
	''' Creates the form, registers it with Run, then wires every handler with mIsIgnoreEvent set,
	''' so the control changes made by initControls and the first data build do not trigger
	''' handlers. Any exception is shown in a message box rather than rethrown.
	''' </summary>
	Public Sub New()
		クライアントForm = New f付帯サービス設定と表示

		mData = New cデータ_付帯サービス_ダミー
		mData.更新キー = System.Guid.NewGuid.ToString

		Run.クライアントForm = クライアントForm
		Run.クライアントFormLoadCompeted = True

		With クライアントForm
			' In the 日常業務 tab the four page-switching buttons are hidden, leaving this screen on
			' its current page.
			If Run.MajorNo = en.タブボタン_番号.日常業務 Then
				.btn日付別設定_全利用者.Visible = False
				.btn利用者別設定_基準年月.Visible = False
				.btn月別表示_日付毎.Visible = False
				.btn月別表示_利用者毎.Visible = False
			End If
			.lbl対象日.BackColor = Run.Get背景色と枠色(Run.MajorNo)
			.lbl表示件数.BackColor = Run.Get背景色と枠色(Run.MajorNo)
			.lbl画面別_対象XX件数.BackColor = Run.Get背景色と枠色(Run.MajorNo)
			.Panel2.BackColor = Run.Get背景色と枠色(Run.MajorNo)
			.zBase合計.BackColor = Run.Get背景色と枠色(Run.MajorNo)
		End With

		Using New cWaitカーソル(クライアントForm, True)

			With クライアントForm
				Try
					mIsIgnoreEvent = True
					' The page mode is read once here and kept for the life of this instance.
					mPageNo = Run.PageNo
					AddHandler .btn保存.Click, AddressOf Click_保存ボタン
					AddHandler .btn印刷.Click, AddressOf Click_印刷ボタン

					AddHandler .date対象年月日._MyTextChanged, AddressOf クライアントForm_date対象年月日Click
					AddHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_cmb基準年月Click

					AddHandler .btn日付別設定_全利用者._MyClick, AddressOf クライアントForm_btn画面遷移Click
					AddHandler .btn利用者別設定_基準年月._MyClick, AddressOf クライアントForm_btn画面遷移Click
					AddHandler .btn月別表示_日付毎._MyClick, AddressOf クライアントForm_btn画面遷移Click
					AddHandler .btn月別表示_利用者毎._MyClick, AddressOf クライアントForm_btn画面遷移Click

					AddHandler .My一覧SelectList_日常業務_付帯1._MyポップアップメニューClicking, AddressOf クライアントForm_My一覧_付帯_MyポップアップメニューClicking
					AddHandler .My一覧SelectList_日常業務_付帯1._MyポップアップメニューClick, AddressOf クライアントForm_My一覧_付帯_MyポップアップメニューClick
					AddHandler .My一覧SelectList_日常業務_付帯1._MyButtonClick, AddressOf クライアントForm_My一覧_付帯_ButtonClick
					AddHandler .My一覧SelectList_日常業務_付帯1._MyPost付帯サービスボタン_該当情報, AddressOf クライアントForm_My一覧_付帯_キャプション決定
					AddHandler .My一覧SelectList_日常業務_付帯1.My一覧SelectList1._MyListDoubleClick, AddressOf クライアントForm_My一覧リスト_MyListDoubleClick
					AddHandler .My一覧SelectList_日常業務_付帯1.My一覧SelectList1._MyListClick, AddressOf クライアントForm_My一覧リスト_MyListClick
					AddHandler .My一覧SelectList_日常業務_付帯1._My呼び出し元からポップアップメニュー文字列の取得, AddressOf クライアントForm_ポップアップメニュー文字列の返却

					AddHandler .cmb分類.SelectedIndexChanged, AddressOf クライアントForm_cmb分類Click

					' The six combos are kept in column order, so index i means the same column in
					' every list and in the row buttons.
					Dim コントロールList As ComboBox() = {.cmb介護保険サービス名称1, .cmb介護保険サービス名称2, .cmb介護保険サービス名称3, .cmb介護保険サービス名称4, .cmb介護保険サービス名称5, .cmb介護保険サービス名称6}
					mCmb介護保険サービス名称List = New ComboBox(コントロールList.Length - 1) {}
					For i As Integer = 0 To コントロールList.Length - 1
						mCmb介護保険サービス名称List(i) = コントロールList(i)
						mCmb介護保険サービス名称List(i).DropDownWidth = 200

						AddHandler mCmb介護保険サービス名称List(i).SelectedIndexChanged, AddressOf クライアントForm_cmb付帯サービスClick
					Next

					' Total labels are mapped one by one because their designer names do not
					' follow column order; element i must be the label under combo i.
					Dim lbl金額(5) As Label
					lbl金額(0) = .Label23
					lbl金額(1) = .Label22
					lbl金額(2) = .Label21
					lbl金額(3) = .Label18
					lbl金額(4) = .Label16
					lbl金額(5) = .Label15
					m合計金額List = New Label(lbl金額.Length - 1) {}
					For i As Integer = 0 To lbl金額.Length - 1
						m合計金額List(i) = lbl金額(i)
					Next

					Dim lbl件数(5) As Label
					lbl件数(0) = .Label1
					lbl件数(1) = .Label3
					lbl件数(2) = .Label6
					lbl件数(3) = .Label10
					lbl件数(4) = .Label11
					lbl件数(5) = .Label14
					m合計件数List = New Label(lbl件数.Length - 1) {}
					For i As Integer = 0 To lbl件数.Length - 1
						m合計件数List(i) = lbl件数(i)
					Next

					Dim btn(5) As Button
					btn(0) = .btn一括設定1
					btn(1) = .btn一括設定2
					btn(2) = .btn一括設定3
					btn(3) = .btn一括設定4
					btn(4) = .btn一括設定5
					btn(5) = .btn一括設定6
					m一括設定ボタンList = New Button(btn.Length - 1) {}
					For i As Integer = 0 To btn.Length - 1
						m一括設定ボタンList(i) = btn(i)
						AddHandler m一括設定ボタンList(i).Click, AddressOf クライアントForm_btn一括設定Click
					Next

					AddHandler .radio一括設定.CheckedChanged, AddressOf クライアントForm_radio一括関連Click
					AddHandler .radio一括解除.CheckedChanged, AddressOf クライアントForm_radio一括関連Click

					' initControls fills the base-month combo and the service combos that
					' createRiyosyaList reads, so it must run first.
					initControls()

					' The first build runs with reloads held back, so refresh一覧 does nothing
					' during it; both flags are cleared only after it returns.
					mIsIgnoreRenew = True
					createRiyosyaList()
					mIsIgnoreRenew = False
					mIsIgnoreEvent = False
				Catch ex As Exception
					MsgBox("日常業務 付帯サービス管理 でエラー - " & ex.Message & vbCr & ex.StackTrace)
					If fc._IsDebug Then
						Stop
					End If
				End Try
			End With
		End Using

	End Sub

	Public Overrides Function Getデータ_基本() As cデータ_基本
		Return mData
	End Function

	''' <summary>
	''' Applies page-specific captions and layout once the program starts. On pages 2 and 3 the
	''' per-row buttons give way, and the totals panel moves into the bulk panel's place. IsUpdate
	''' is cleared at the end so these layout changes never count as unsaved edits.
	''' </summary>
	Public Overrides Sub クライアントForm_Myプログラム開始()
		MyBase.クライアントForm_Myプログラム開始()

		With クライアントForm
			.cmb付帯サービス一覧.Visible = PropIni.IsDebug付帯サービスコンボ表示

			If mPageNo = 0 Then
			ElseIf mPageNo = 1 Then
				' On page 1 a user already selected elsewhere is replayed through
				' カテゴリ別共通リスト_Click, so the list opens on that user.
				If "" <> mFirstCare_共通情報.Selected利用者Key Then
					カテゴリ別共通リスト_Click(mFirstCare_共通情報.Selected利用者Key)
				End If
				.lbl利用者名_月日.Text = "月日"

			ElseIf mPageNo = 2 Then
				.My一覧SelectList_日常業務_付帯1._MyIs付帯_ボタン_表示 = False
				.zBase一括設定.Visible = False
				.zBase合計.Location = .zBase一括設定.Location
				.lbl利用者名_月日.Text = "月日"
				.lbl開始時間.Text = "利用者数"
				.lbl開始時間.Left += 10
				.lbl介護保険サービス名称.Text = "件数　　　　　　　 金額"
				.lblサービス種類数.Text = ""
				' In the small multi-function edition the service-type button is hidden, since
				' f_get選択中_サービス種類 uses a fixed type there.
				If fc.Is小規模多機能版_認証済み Then
					画面_Myサービス種類Button.Visible = False
				End If
			ElseIf mPageNo = 3 Then
				.My一覧SelectList_日常業務_付帯1._MyIs付帯_ボタン_表示 = False
				.zBase合計.Location = .zBase一括設定.Location
				.lbl利用者名_月日.Text = "利用者名"
				.lbl開始時間.Text = "利用回数　　　件数　　　　　　　 金額"
				.lbl開始時間.Left += 10
				.lbl介護保険サービス名称.Text = ""
				.lblサービス種類数.Text = ""
				If fc.Is小規模多機能版_認証済み Then
					画面_Myサービス種類Button.Visible = False
				End If
			End If

			If fc.Is複合型サービス版_認証済み Then
				.MyBtn居宅.Visible = False
				.MyBtn予防.Visible = False
			End If
		End With

		IsUpdate = False
	End Sub

	''' <summary>
	''' Snapshots the six combo selections before anything changes the user, month, date, page or
	''' service type. An unselected combo or the blank first item is stored as "". Page 1 saves them
	''' as history under the user clicked before; the other pages save them into PropIni per service
	''' type. It saves regardless of the isCancel value the base call returns.
	''' </summary>
	Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
		MyBase.カテゴリ別共通リスト_Clicking(isCancel)

		Dim 選択中サービス種類 As Integer
		選択中サービス種類 = f_get選択中_サービス種類()

		Dim mSelected付帯サービスコードList(mCmb介護保険サービス名称List.Length - 1) As String
		For i As Integer = 0 To mCmb介護保険サービス名称List.Length - 1
			If mCmb介護保険サービス名称List(i).SelectedItem Is Nothing OrElse 0 = mCmb介護保険サービス名称List(i).SelectedIndex Then
				mSelected付帯サービスコードList(i) = ""
			Else
				mSelected付帯サービスコードList(i) = CType(mCmb介護保険サービス名称List(i).SelectedItem, cComboData).内部キー
			End If
		Next

		If mPageNo = 1 Then
			Save利用者別ヒストリ("付帯サービス", mクリック直前_FK_利用者, mSelected付帯サービスコードList)
		Else
			For i As Integer = 0 To mSelected付帯サービスコードList.Length - 1
				PropIni.Set付帯サービス_コンボ項目(選択中サービス種類, i + 1, mSelected付帯サービスコードList(i))
			Next
		End If
	End Sub

	''' <summary>
	''' Selects a user. Empty keys are ignored, and the user panel and base month follow the common
	''' user list. On page 1 the combos are then reloaded from the new user's history and the totals
	''' are recomputed.
	''' </summary>
	Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
		If PK_Key = "" Then
			Exit Sub
		End If

		mFirstCare_共通情報.Selected利用者Key = PK_Key

		クライアントForm.My利用者パネル1.s_Set利用者情報(PK_Key, _p対象年月)
		IsUpdate = False

		If Not mAdo.isNullDate(m利用者リスト.RiyosyaListOptionNengetu) Then
			For Each combo As cComboData In クライアントForm.cmb基準年月.Items
				If CDate(combo.内部キー) = m利用者リスト.RiyosyaListOptionNengetu Then
					' Assigning the item that is already selected raises no SelectedIndexChanged,
					' so the handler is called directly to make sure the list is rebuilt for the
					' new user.
					If combo.Equals(クライアントForm.cmb基準年月.SelectedItem) Then
						クライアントForm_cmb基準年月Click(クライアントForm.cmb基準年月, EventArgs.Empty)
					Else
						クライアントForm.cmb基準年月.SelectedItem = combo
					End If
					Exit For
				End If
			Next
		End If

		' Set only after the month handler has run. That handler's Clicking call therefore saves
		' the old user's history under the old key, before setCombo保険外名称 loads the new user's.
		mクリック直前_FK_利用者 = PK_Key

		If mPageNo = 1 Then
			クライアントForm.cmb分類.SelectedIndex = 0
			setCombo保険外名称()
			show合計_金額と件数()

			' The loaded list holds only own-office records, so a user with none gets a notice;
			' the list itself is left as loaded.
			If m利用者日付別_全利用者List IsNot Nothing Then
				Dim cr As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)
				Dim exist As Boolean = False
				For Each 一覧 As c一覧_日常業務_日付別 In m利用者日付別_全利用者List
					If cr.PK_Key = 一覧.FK_利用者 Then
						exist = True
						Exit For
					End If
				Next
				If Not exist Then
					MsgBox(cr.simei & " さんの自社の実績は存在しません")
				End If

			End If
		End If
	End Sub

	''' <summary>
	''' Returns the code stored for column i番号 in the last-clicked user's history. With no history
	''' row the array keeps unset entries, which VB string comparison treats as equal to "". A
	''' stored list shorter than the index also gives "".
	''' </summary>
	Private Function getヒストリ(ByVal i番号 As Integer) As String
		Dim コンボList(mCmb介護保険サービス名称List.Length - 1) As String
		Load利用者別ヒストリ("付帯サービス", mクリック直前_FK_利用者, コンボList)
		If 0 <= i番号 AndAlso i番号 <= コンボList.Length - 1 Then
			Return コンボList(i番号)
		End If
		Return ""
	End Function

	''' <summary>
	''' Saves the combo state and, unless that is cancelled, jumps to the 実績管理 extra-service tab
	''' with the page number of the pressed button, 0 to 3.
	''' </summary>
	Private Sub クライアントForm_btn画面遷移Click(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim cancel As Boolean = False
		カテゴリ別共通リスト_Clicking(cancel)
		If cancel Then
			Exit Sub
		End If

		With クライアントForm
			If sender.Equals(.btn日付別設定_全利用者) Then
				Run.DispatchPage(en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_付帯サービス, 0, False)
			ElseIf sender.Equals(.btn利用者別設定_基準年月) Then
				Run.DispatchPage(en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_付帯サービス, 1, False)
			ElseIf sender.Equals(.btn月別表示_日付毎) Then
				Run.DispatchPage(en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_付帯サービス, 2, False)
			ElseIf sender.Equals(.btn月別表示_利用者毎) Then
				Run.DispatchPage(en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_付帯サービス, 3, False)
			End If
		End With

	End Sub

	''' <summary>
	''' Lays out the form for the page mode, fills the base-month combo, restores the per-column
	''' codes and fills the classification and service combos.
	''' </summary>
	Private Sub initControls()
		With クライアントForm
			' Row buttons are created six per row, aligned horizontally with the first service
			' combo and one pixel above the list, each two pixels wider than that combo.
			.My一覧SelectList_日常業務_付帯1._CreateButton(m一行当りのボタン数, _
				.cmb介護保険サービス名称1.Left + .cmb介護保険サービス名称1.Parent.Left, _
				.My一覧SelectList_日常業務_付帯1.Top - 1, _
				.cmb介護保険サービス名称1.Width + 2)

			.btn日付別設定_全利用者._MyIs選択状態 = False

			' The start date comes from the list's option month. When that month is the current
			' month, today's date is used instead; with no stored date, today is used as well.
			mFirstCare_共通情報.Selected付帯サービス_基準年月日 = m利用者リスト.RiyosyaListOptionNengetu
			Dim 対象日付 As Date = Nothing
			If Not mAdo.isNullDate(mFirstCare_共通情報.Selected付帯サービス_基準年月日) Then
				対象日付 = mFirstCare_共通情報.Selected付帯サービス_基準年月日
				If fc.d日付関係.西暦YM_Int(対象日付) = fc.d日付関係.西暦YM_Int(fc.d日付関係.当日()) Then
					対象日付 = fc.d日付関係.当日()
				End If
			Else
				対象日付 = fc.d日付関係.当日()
			End If

			If mPageNo = 0 Then
				.My日付表示パネル1.Visible = True
				.lbl対象日.Visible = True
				.date対象年月日.Visible = True

				' Per-date editing opened from the 日常業務 tab always starts at today and records
				' that as the shared base date.
				If Run.MajorNo = en.タブボタン_番号.日常業務 Then
					対象日付 = fc.d日付関係.当日()
					mFirstCare_共通情報.Selected付帯サービス_基準年月日 = 対象日付
				End If
				.date対象年月日._My日付 = 対象日付

				.My利用者パネル1.Visible = False
				.lbl基準年月.Visible = False
				.cmb基準年月.Visible = False
				.Label31.Top = 68
				.cmb分類.Top = .Label31.Top - 3

				' The button for the page already shown is disabled and drawn in gray, so it
				' cannot re-open the same page.
				With .btn日付別設定_全利用者
					.Enabled = False

					._My無効_左上枠色 = Color.FromArgb(128, 128, 128)
					._My無効_右下枠色 = Color.FromArgb(230, 230, 230)
					._My無効_表面色 = Color.FromArgb(192, 192, 192)
					._My無効_文字色 = Color.White

				End With
			ElseIf mPageNo = 1 Then
				' Page 1 starts with the user selected in the common list, whose history supplies
				' the column codes below.
				mクリック直前_FK_利用者 = mFirstCare_共通情報.Selected利用者Key

				.My日付表示パネル1.Visible = False
				.date対象年月日.Visible = False
				.lbl対象日.Visible = False

				.My利用者パネル1.Visible = True
				.My利用者パネル1.Label1.Top -= 4
				.My利用者パネル1.lbl認定有効期間.Top = .My利用者パネル1.Label1.Top
				.Label31.Left -= 3
				.Label31.Top = 73
				.cmb分類.Top = .Label31.Top - 3
				.lbl基準年月.Top = .Label31.Top
				.cmb基準年月.Top = .cmb分類.Top

				' The base-month combo is filled around the start date's year-month;
				' createRiyosyaList reads its selected item for pages 1 to 3.
				c統計情報.MakeCombo基準年月(.cmb基準年月, fc.d日付関係.西暦YM_Int(対象日付))

				With .btn利用者別設定_基準年月
					.Enabled = False

					._My無効_左上枠色 = Color.FromArgb(128, 128, 128)
					._My無効_右下枠色 = Color.FromArgb(230, 230, 230)
					._My無効_表面色 = Color.FromArgb(192, 192, 192)
					._My無効_文字色 = Color.White

				End With
				画面_居宅ボタン.Visible = False
				画面_予防ボタン.Visible = False
			ElseIf mPageNo = 2 Then
				.My日付表示パネル1.Visible = True
				.lbl対象日.Visible = False
				.My利用者パネル1.Visible = False
				.date対象年月日.Visible = False

				.Label31.Top = 68
				.cmb分類.Top = .Label31.Top - 3

				c統計情報.MakeCombo基準年月(.cmb基準年月, fc.d日付関係.西暦YM_Int(対象日付))

				With .btn月別表示_日付毎
					.Enabled = False

					._My無効_左上枠色 = Color.FromArgb(128, 128, 128)
					._My無効_右下枠色 = Color.FromArgb(230, 230, 230)
					._My無効_表面色 = Color.FromArgb(192, 192, 192)
					._My無効_文字色 = Color.White

				End With
				.lbl利用者名_月日.Text = "月日"
			ElseIf mPageNo = 3 Then
				.My日付表示パネル1.Visible = True
				.lbl対象日.Visible = False
				.My利用者パネル1.Visible = False
				.date対象年月日.Visible = False

				.Label31.Top = 68
				.cmb分類.Top = .Label31.Top - 3

				c統計情報.MakeCombo基準年月(.cmb基準年月, fc.d日付関係.西暦YM_Int(対象日付))

				.zBase一括設定.Visible = False
				With .btn月別表示_利用者毎
					.Enabled = False

					._My無効_左上枠色 = Color.FromArgb(128, 128, 128)
					._My無効_右下枠色 = Color.FromArgb(230, 230, 230)
					._My無効_表面色 = Color.FromArgb(192, 192, 192)
					._My無効_文字色 = Color.White

				End With
				.lbl利用者名_月日.Text = "月日"
			End If
			.lbl画面別_対象XX合計.Text = ""

			' Resizing to the button count keeps the selected-code array in step with the six
			' columns.
			ReDim m選択済み_介護保険サービスコードList(m一行当りのボタン数 - 1)
			For i As Integer = 0 To m選択済み_介護保険サービスコードList.Length - 1
				If mPageNo = 1 Then
					m選択済み_介護保険サービスコードList(i) = getヒストリ(i)
				Else
					' Pages other than 1 read PropIni with service type 0 here. setCombo保険外名称
					' re-reads the entries for the selected service type just below, unless a
					' classification filter is set.
					m選択済み_介護保険サービスコードList(i) = PropIni.Get付帯サービス_コンボ項目(0, i + 1)
				End If
			Next

			setCombo分類()
			setCombo保険外名称()

			mBtn保存 = .btn保存
			mBtn印刷 = .btn印刷

			.ToolTip1.SetToolTip(.lblサービス種類数, "()内の数字は付帯サービスの種類数を表しています")
		End With
	End Sub

	''' <summary>
	''' Relabels all six bulk buttons. The label depends on which radio raised the event, while the
	''' bulk handler itself reads radio一括解除.Checked.
	''' </summary>
	Private Sub クライアントForm_radio一括関連Click(ByVal sender As Object, ByVal e As System.EventArgs)
		With クライアントForm
			For Each btn As Button In m一括設定ボタンList
				If sender.Equals(.radio一括設定) Then
					btn.Text = "一括設定"
				Else
					btn.Text = "一括解除"
				End If
			Next
		End With
	End Sub

	''' <summary>
	''' Base month last accepted, used to put the combo back when a switch is cancelled.
	''' </summary>
	Private mクリック直前_Cmb対象年月日 As Date
	''' <summary>
	''' Month change. When events are live it moves focus off the combo and saves the combo state,
	''' then either restores the previous month if cancelled or rebuilds the list. Every path that
	''' reaches the end updates the shared base date to the selected month and remembers it.
	''' </summary>
	Private Sub クライアントForm_cmb基準年月Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		If mIsIgnoreEvent = False Then
			クライアントForm.PictureBox1.Focus()
			Dim cancel As Boolean = False
			カテゴリ別共通リスト_Clicking(cancel)
			If cancel Then
				With クライアントForm
					' The handler is detached while reverting, so the restored selection does not
					' run this method again.
					RemoveHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_cmb基準年月Click

					For Each combo As cComboData In .cmb基準年月.Items
						' The remembered date is reduced to the first of its month before it is
						' compared with each combo key.
						If CDate(combo.内部キー) = fc.d日付関係.月初(mクリック直前_Cmb対象年月日) Then
							.cmb基準年月.SelectedItem = combo
							Exit For
						End If
					Next

					AddHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_cmb基準年月Click
				End With
				Exit Sub
			End If

			createRiyosyaList()
		End If

		With クライアントForm
			' Only a change of year-month replaces the shared base date, so a day already stored
			' within the same month is kept.
			If fc.d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected付帯サービス_基準年月日) <> fc.d日付関係.西暦YM_Int(CDate(CType(.cmb基準年月.SelectedItem, cComboData).内部キー)) Then
				mFirstCare_共通情報.Selected付帯サービス_基準年月日 = CDate(CType(.cmb基準年月.SelectedItem, cComboData).内部キー)
			End If
			mクリック直前_Cmb対象年月日 = mFirstCare_共通情報.Selected付帯サービス_基準年月日
		End With

	End Sub

	''' <summary>
	''' Date last accepted on page 0, restored when a date change is cancelled.
	''' </summary>
	Private mクリック直前_Date日付 As Date

	''' <summary>
	''' Date change on page 0. It saves the combo state, or reverts the picker with its handler
	''' detached if cancelled. Otherwise it rebuilds the list and stores the new date as the shared
	''' base date.
	''' </summary>
	Private Sub クライアントForm_date対象年月日Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		If mIsIgnoreEvent = False Then

			Dim cancel As Boolean = False
			カテゴリ別共通リスト_Clicking(cancel)
			If cancel Then
				With クライアントForm
					RemoveHandler .date対象年月日._MyTextChanged, AddressOf クライアントForm_date対象年月日Click
					' The picker is cleared and then set back to the remembered date.
					.date対象年月日._My日付 = Nothing
					.date対象年月日._My日付 = mクリック直前_Date日付
					AddHandler .date対象年月日._MyTextChanged, AddressOf クライアントForm_date対象年月日Click
				End With
				Exit Sub
			End If

		End If

		set日付情報()
		mFirstCare_共通情報.Selected付帯サービス_基準年月日 = クライアントForm.date対象年月日._My日付
	End Sub

	''' <summary>
	''' Remembers the current picker date for a later revert, and rebuilds the list unless events
	''' are being ignored.
	''' </summary>
	Private Sub set日付情報()
		With クライアントForm
			mクリック直前_Date日付 = .date対象年月日._My日付

			If mIsIgnoreEvent = False Then
				createRiyosyaList()
			End If
		End With
	End Sub

	''' <summary>
	''' Fills the classification combo with the distinct 分類 values of the extra-service master
	''' entries that apply to the selected service type. They follow a leading "(絞込み可能)" item whose
	''' empty key means no filter.
	''' </summary>
	Private Sub setCombo分類()
		With クライアントForm
			Dim strList(500) As String
			Dim intLast As Integer = 0

			Dim 選択中サービス種類 As Integer
			選択中サービス種類 = f_get選択中_サービス種類()

			' An entry counts when its 介護保険サービス種類との関連 is empty or starts with "2". With a service
			' type selected, the entry's indexer for that type must also be True.
			For Each mHokengai As cデータ_登録_保険外サービス In mCashManager.mHokengaiService
				If mHokengai Is Nothing Then
					Continue For
				End If

				If "" = mHokengai.介護保険サービス種類との関連 OrElse _
				 "2" = Mid(mHokengai.介護保険サービス種類との関連, 1, 1) Then
					Dim 該当する As Boolean = True
					If 選択中サービス種類 <> 0 Then
						該当する = mHokengai(選択中サービス種類)
					End If
					If 該当する Then
						' A linear scan stops at the existing value or at the first empty slot, so
						' each classification is stored once, in first-seen order. An empty 分類
						' writes "" into an empty slot and adds nothing.
						For intLast = 0 To strList.Length - 1
							If "" = strList(intLast) OrElse mHokengai.分類 = strList(intLast) Then
								Exit For
							End If
						Next

						strList(intLast) = mHokengai.分類
					End If
				End If
			Next
			' Trims at the first empty slot. With no classifications this leaves an empty array;
			' if all 501 slots are full nothing is trimmed.
			For intLast = 0 To strList.Length - 1
				If "" = strList(intLast) Then
					ReDim Preserve strList(intLast - 1)
					Exit For
				End If
			Next

			' Events are muted while the items are replaced and index 0 is selected; the caller's
			' setting is restored afterwards.
			Dim beforeIgnore As Boolean = mIsIgnoreEvent
			mIsIgnoreEvent = True

			With .cmb分類.Items
				.Clear()
				.Add(New cComboData("(絞込み可能)", ""))
				For i As Integer = 0 To strList.Length - 1
					.Add(New cComboData(strList(i), strList(i)))
				Next
			End With
			.cmb分類.SelectedIndex = 0

			mIsIgnoreEvent = beforeIgnore
		End With
	End Sub

	''' <summary>
	''' Rebuilds the six service combos and the selected-code array. Without a classification
	''' filter, each column keeps its saved code: user history on page 1, PropIni per service type
	''' otherwise. With a filter, the first six matching services fill the columns in master order
	''' and the rest become "---".
	''' </summary>
	Private Sub setCombo保険外名称()
		Dim beforeIgnore As Boolean = mIsIgnoreEvent
		mIsIgnoreEvent = True

		For Each combo As ComboBox In mCmb介護保険サービス名称List
			If combo IsNot Nothing Then
				combo.Items.Clear()
			End If
		Next

		Dim 選択中サービス種類 As Integer
		選択中サービス種類 = f_get選択中_サービス種類()

		Dim sさがしている分類 As String
		' Key "" is the unfiltered first item of cmb分類.
		sさがしている分類 = CType(クライアントForm.cmb分類.SelectedItem, cComboData).内部キー

		For i As Integer = 0 To m選択済み_介護保険サービスコードList.Length - 1
			If sさがしている分類 = "" Then
				If 1 = mPageNo Then
					m選択済み_介護保険サービスコードList(i) = getヒストリ(i)
				Else
					m選択済み_介護保険サービスコードList(i) = PropIni.Get付帯サービス_コンボ項目(選択中サービス種類, i + 1)
				End If
				' A column with no saved code is marked "---", so the totals and menus treat it as
				' unassigned.
				If "" = m選択済み_介護保険サービスコードList(i) Then
					m選択済み_介護保険サービスコードList(i) = "---"
				End If
			Else
				m選択済み_介護保険サービスコードList(i) = "---"
			End If
		Next

		Dim com金額 As New List(Of String)
		Dim com名前 As New List(Of String)
		Dim com件数 As New List(Of Integer)
		' Candidates must be active, have a nonzero 金額, have a relation starting with "2", apply
		' to the selected service type and match the filter.
		For Each mHokengai As cデータ_登録_保険外サービス In mCashManager.mHokengaiService
			If mHokengai Is Nothing Then
				Continue For
			End If
			If Not mHokengai.有効フラグ Then
				Continue For
			End If
			If 0 = mHokengai.金額 Then
				Continue For
			End If
			If "2" <> Mid(mHokengai.介護保険サービス種類との関連, 1, 1) Then
				Continue For
			End If
			Dim 該当する As Boolean = True
			If 選択中サービス種類 <> 0 Then
				該当する = mHokengai(選択中サービス種類)
			End If
			If 該当する Then
				If sさがしている分類 = mHokengai.分類 OrElse _
					sさがしている分類 = "" Then

					If sさがしている分類 <> "" Then
						' With a filter, candidate n becomes column n's selection while n is below
						' six. Three matches A, B, C give A, B, C, "---", "---", "---". Further
						' matches still appear in every dropdown.
						If com金額.Count < m選択済み_介護保険サービスコードList.Length Then
							m選択済み_介護保険サービスコードList(com金額.Count) = mHokengai.課金コード
						End If
					End If
					' Despite their names, com金額 collects codes, com名前 names and com件数 prices.
					com金額.Add(mHokengai.課金コード)
					com名前.Add(mHokengai.課金名称)
					com件数.Add(mHokengai.金額)
				End If
			End If
		Next

		Dim vCom As Integer = 0
		For vCom = 0 To mCmb介護保険サービス名称List.Length - 1
			With mCmb介護保険サービス名称List(vCom)
				If com金額.Count = 0 AndAlso .Items.Count > 0 Then
					.SelectedIndex = 0
				Else
					' Each combo gets a blank first item, then every candidate. The selection is
					' the candidate whose code equals the column's selected code, shifted by one
					' for the blank item, or 0 when none matches.
					Dim SelectedIndex As Integer = 0
					.BeginUpdate()
					With .Items
						.Clear()
						.Add(New cComboData("", ""))
						For i As Integer = 0 To com金額.Count - 1
							.Add(New cComboData(com名前(i), com金額(i)))

							If com金額(i) = m選択済み_介護保険サービスコードList(vCom) Then
								SelectedIndex = i + 1
							End If
						Next
					End With
					.EndUpdate()

					' Setting the index while events are muted does not reach
					' クライアントForm_cmb付帯サービスClick.
					.SelectedIndex = SelectedIndex

					setCmb付帯サービス名称_ツールチップ(mCmb介護保険サービス名称List(vCom))

				End If
			End With
		Next

		mIsIgnoreEvent = beforeIgnore
	End Sub

	''' <summary>
	''' Saves the combo state before the service type changes; the base call may already have set
	''' isCancel.
	''' </summary>
	Public Overrides Sub evMyサービス種類Button_Clicking(ByVal sender As Object, ByRef isCancel As Boolean)
		MyBase.evMyサービス種類Button_Clicking(sender, isCancel)
		カテゴリ別共通リスト_Clicking(isCancel)
	End Sub

	''' <summary>
	''' After a service-type change it rebuilds the records without reloading, then repopulates the
	''' classifications and services for the new type. Finally it lets the classification handler
	''' reload the list and totals once.
	''' </summary>
	Public Overrides Sub evMyサービス種類Button_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		MyBase.evMyサービス種類Button_Click(sender, e)
		If mIsIgnoreEvent = False Then
			createRiyosyaList(False)
			setCombo分類()
			setCombo保険外名称()

			クライアントForm_cmb分類Click(Nothing, Nothing)
		End If
	End Sub

	''' <summary>
	''' Classification change: refills the service combos for the new filter, reloads the list and
	''' recomputes totals. It does nothing while events are muted or the combo is hidden.
	''' </summary>
	Private Sub クライアントForm_cmb分類Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		If mIsIgnoreEvent Then
			Exit Sub
		End If
		If Not クライアントForm.cmb分類.Visible Then
			Exit Sub
		End If
		setCombo保険外名称()

		クライアントForm.My一覧SelectList_日常業務_付帯1.Focus()

		refresh一覧()

		show合計_金額と件数()

	End Sub

	Private Sub setCmb付帯サービス名称_ツールチップ(ByVal combo As ComboBox)
		If combo.SelectedItem Is Nothing Then
			クライアントForm.ToolTip1.SetToolTip(combo, "")
		Else
			Dim sToolTipText As String = ""
			Dim mK As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(CType(combo.SelectedItem, cComboData).内部キー)
			If "" <> mK.課金コード Then
				sToolTipText = mK.課金コード & " " & mK.課金名称 & " @" & Format(mK.金額, "###,##0") & "円"
			End If
			クライアントForm.ToolTip1.SetToolTip(combo, sToolTipText)
		End If
	End Sub

	''' <summary>
	''' Service combo change. It rejects a service already chosen in another column by reverting to
	''' the previous code; otherwise it stores the new code for the column and reloads the list.
	''' Muted events and hidden combos are ignored.
	''' </summary>
	Private Sub クライアントForm_cmb付帯サービスClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		If mIsIgnoreEvent Then
		ElseIf Not CType(sender, Control).Visible Then
			Exit Sub
		Else

			Dim sPrevious付帯サービスコード As String = ""
			Dim i As Integer = 0
			' After this loop, i is the column of the sender; it is used again when the new code
			' is stored.
			For i = 0 To mCmb介護保険サービス名称List.Length - 1
				If sender.Equals(mCmb介護保険サービス名称List(i)) Then
					sPrevious付帯サービスコード = m選択済み_介護保険サービスコードList(i)
					Exit For
				End If
			Next

			'選択されたものに、設定
			Dim s付帯サービスコード As String = ""
			' The blank first item gives code "", which skips the duplicate check and clears the
			' column.
			If CType(sender, ComboBox).SelectedItem Is Nothing Then
			Else
				s付帯サービスコード = CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー
			End If

			If "" <> s付帯サービスコード Then
				'未選択以外

				'複数選択のチェック
				For j As Integer = 0 To mCmb介護保険サービス名称List.Length - 1
					Dim combo As ComboBox = mCmb介護保険サービス名称List(j)
					If sender.Equals(combo) Then
						Continue For
					End If
					If combo.SelectedItem Is Nothing Then
						Continue For
					End If
					If s付帯サービスコード = CType(combo.SelectedItem, cComboData).内部キー Then
						MsgBox("すでに、他の場所で選択済みです。")

						For Each combodata As cComboData In CType(sender, ComboBox).Items
							' The stored previous code may be "---", which is mapped to "" so it
							' matches the blank item.
							If combodata.内部キー = Replace(sPrevious付帯サービスコード, "---", "") Then
								' Events are muted around the revert so this handler does not run
								' again for it. If no item matches, the loop ends and the new code
								' is kept.
								mIsIgnoreEvent = True
								CType(sender, ComboBox).SelectedItem = combodata
								mIsIgnoreEvent = False
								クライアントForm.My一覧SelectList_日常業務_付帯1.Focus()
								Exit Sub
							End If
						Next
					End If
				Next
			End If

			setCmb付帯サービス名称_ツールチップ(CType(sender, ComboBox))

			クライアントForm.My一覧SelectList_日常業務_付帯1.Focus()

			' The column keeps the combo's key, so a blank choice is stored as "" rather than
			' "---".
			m選択済み_介護保険サービスコードList(i) = s付帯サービスコード
			refresh一覧()
		End If
	End Sub

	''' <summary>
	''' A single click on pages 0 and 3 makes the row's user the selected user. Page 0 reads the key
	''' from the filtered data list; page 3 reads it from the row's own key, which Display1行分 sets
	''' to the user key there.
	''' </summary>
	Private Sub クライアントForm_My一覧リスト_MyListClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)
		If mPageNo = 1 OrElse mPageNo = 2 Then
			Exit Sub
		End If

		Dim FK_利用者 As String = ""
		If mPageNo = 0 Then
			If Index < 表示データリスト.Count Then
				FK_利用者 = 表示データリスト.Item(Index).内部キー_FK_利用者
			End If
		ElseIf mPageNo = 3 Then
			FK_利用者 = obj.内部キー
		End If

		' Only keys beginning with "KY" are treated as user keys.
		If "KY" = Mid(FK_利用者, 1, 2) Then
			m利用者リスト.UnSelectRiyosyaList()
			mFirstCare_共通情報.Selected利用者Key = FK_利用者
		End If
	End Sub

	''' <summary>
	''' A double click on pages 0, 1 and 3 opens the detail dialog for the row; Index must index the
	''' display array of the current page.
	''' </summary>
	Private Sub クライアントForm_My一覧リスト_MyListDoubleClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)
		If mPageNo <> 3 AndAlso mPageNo <> 0 AndAlso mPageNo <> 1 Then
			Exit Sub
		End If

		With New d加算サービス詳細表示
			If mPageNo = 3 Then
				.付帯サービス情報_月別利用者毎 = m月別表示_利用者毎_表示用List(Index)
			Else
				.付帯サービス情報_日付別 = m利用者日付別_画面表示用List(Index)
			End If

			If "KY" = Mid(obj.内部キー, 1, 2) Then
				mFirstCare_共通情報.Selected利用者Key = obj.内部キー
			End If

			.ShowDialog(Run.メインフレームForm)
		End With
	End Sub

	''' <summary>
	''' Decides how a row button looks by counting how many of the row's nine slots hold the
	''' column's selected code. For slots A, A, "---", … and column code A, the result is is該当 True
	''' and o個数 2. Rows or columns out of range, or a column with no selection, leave the
	''' not-applicable defaults.
	''' </summary>
	Private Sub クライアントForm_My一覧_付帯_キャプション決定(ByVal sender As MyButton, ByVal 行Idx As Integer, ByVal 列Idx As Integer, ByRef is該当 As Boolean, ByRef is無効 As Boolean, ByRef o個数 As Integer, ByRef oキャプション文字列 As String, ByRef oツールチップ文字列 As String)
		is該当 = False
		is無効 = False
		o個数 = 0
		oキャプション文字列 = ""
		oツールチップ文字列 = ""

		If 行Idx > m利用者日付別_画面表示用List.Length - 1 Then
			Exit Sub
		End If
		If 列Idx > m一行当りのボタン数 - 1 Then
			Exit Sub
		End If

		If mCmb介護保険サービス名称List(列Idx).SelectedItem Is Nothing Then
			Exit Sub
		End If
		Dim 付帯サービスコード As String = CType(mCmb介護保険サービス名称List(列Idx).SelectedItem, cComboData).内部キー

		Dim 一覧データRow As c一覧_日常業務_日付別 = m利用者日付別_画面表示用List(行Idx)
		For Each 付帯 As String In 一覧データRow.付帯_サービスコードList
			If 付帯サービスコード = 付帯 Then
				is該当 = True
				o個数 += 1
			End If
		Next

	End Sub

	''' <summary>
	''' Offers the count menu "なし" to "4個" only for columns whose code is not "---"; otherwise the
	''' caller's array is left as is.
	''' </summary>
	Private Sub クライアントForm_ポップアップメニュー文字列の返却(ByRef oポップアップメニュー文字列List() As String, ByVal i列番号 As Integer)
		If "---" <> m選択済み_介護保険サービスコードList(i列番号) Then
			oポップアップメニュー文字列List = New String() {"なし", "1個", "2個", "3個", "4個"}
		End If
	End Sub

	''' <summary>
	''' Cancels the menu when the column's combo has no service, so the click handler can assume a
	''' selected item.
	''' </summary>
	Private Sub クライアントForm_My一覧_付帯_MyポップアップメニューClicking(ByVal sender As MyButton, ByVal menuText As String, ByVal itemsIdx As Integer, ByVal cd As cComboData, ByVal column As Integer, ByRef isCancel As Boolean)
		isCancel = False
		If mCmb介護保険サービス名称List(column).SelectedItem Is Nothing _
		OrElse "" = CType(mCmb介護保険サービス名称List(column).SelectedItem, cComboData).内部キー Then
			MsgBox("「付帯サービス" & column + 1 & "」を選択してください")
			isCancel = True
		End If
	End Sub

	''' <summary>
	''' Menu choice for one cell. "なし" removes every copy of the column's code from the row; any
	''' other text is turned into a count by fc.ToInt, and that many copies are set. The row is then
	''' redrawn and marked as changed.
	''' </summary>
	Private Sub クライアントForm_My一覧_付帯_MyポップアップメニューClick(ByVal sender As MyButton, ByVal menuText As String, ByVal itemsIdx As Integer, ByVal cd As cComboData, ByVal column As Integer)
		If 0 <= column AndAlso column <= mCmb介護保険サービス名称List.Length - 1 Then
			Dim 付帯サービスコード As String = CType(mCmb介護保険サービス名称List(column).SelectedItem, cComboData).内部キー

			If "なし" = menuText Then
				クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)
				' The count passed with a removal is only decremented inside set付帯サービスコード and does
				' not limit how many copies are removed.
				set付帯サービスコード(m利用者日付別_画面表示用List(itemsIdx), 付帯サービスコード, False, 10)
			Else
				Dim ic As Integer = fc.ToInt(menuText)
				クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, ic)
				set付帯サービスコード(m利用者日付別_画面表示用List(itemsIdx), 付帯サービスコード, True, ic)
			End If

			IsUpdate = True
			show一行再表示(itemsIdx)
		End If
	End Sub

	''' <summary>
	''' Redraws one row of pages 0 and 1 after its slots change. It recounts the kinds of service,
	''' rebuilds the row's display item and replaces it in the list. Pass isRefresh False to skip
	''' repainting when many rows are redrawn together.
	''' </summary>
	Private Sub show一行再表示(ByVal itemsIdx As Integer, Optional ByVal isRefresh As Boolean = True)
		If mPageNo = 0 OrElse mPageNo = 1 Then
			If itemsIdx < クライアントForm.My一覧SelectList_日常業務_付帯1.My一覧SelectList1.List.Count Then
				Dim c As c一覧ComboData = クライアントForm.My一覧SelectList_日常業務_付帯1.My一覧SelectList1.List(itemsIdx)
				Dim cd As c一覧表示_データクラス = 表示データリスト(itemsIdx)
				Dim Item一覧日常業務 As c一覧_日常業務_日付別 = m利用者日付別_画面表示用List(itemsIdx)
				If Item一覧日常業務.付帯_サービスコードList IsNot Nothing Then
					Dim sb As New cSqlString
					Item一覧日常業務.サービス種類数 = 0
					For i As Integer = 0 To Item一覧日常業務.付帯_サービスコードList.Length - 1
						If Not "---" = Item一覧日常業務.付帯_サービスコードList(i) Then
							' Each used slot is added to sb. The kind count is then taken from
							' sb's list length, replacing the running count from this loop.
							sb.Add(Item一覧日常業務.付帯_サービスコードList(i), True, "'", ",", "")
							Item一覧日常業務.サービス種類数 += 1
						End If
					Next

					Item一覧日常業務.サービス種類数 = sb.List.Length
					cd.表示用_サービス種類数 = Item一覧日常業務.サービス種類数

					Display1行分(c, cd)

					クライアントForm.My一覧SelectList_日常業務_付帯1.My一覧SelectList1.ListUpd(c, itemsIdx)

					If isRefresh Then
						クライアントForm.My一覧SelectList_日常業務_付帯1.Refresh()
					End If
				End If
			End If
		End If
	End Sub

	''' <summary>
	''' A plain click on a cell button toggles it. An empty cell (caption "---") gets one copy of
	''' the column's code; any other cell has all copies removed.
	''' </summary>
	Private Sub クライアントForm_My一覧_付帯_ButtonClick(ByVal sender As MyButton, ByVal itemsIdx As Integer, ByVal cd As cComboData, ByVal column As Integer)
		If 0 <= column AndAlso column <= mCmb介護保険サービス名称List.Length - 1 Then

			If mCmb介護保険サービス名称List(column).SelectedItem Is Nothing _
			OrElse "" = CType(mCmb介護保険サービス名称List(column).SelectedItem, cComboData).内部キー Then
				MsgBox("「付帯サービス" & column + 1 & "」を選択してください")
				Exit Sub
			End If

			Dim 付帯サービスコード As String = CType(mCmb介護保険サービス名称List(column).SelectedItem, cComboData).内部キー
			If "---" = sender._My文字列 Then
				'未設定→１個目に設定
				クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, 1)

				' When the code cannot be set, because it does not apply to the row's service or
				' all nine slots are taken, the button goes back to empty.
				If Not set付帯サービスコード(m利用者日付別_画面表示用List(itemsIdx), 付帯サービスコード, True, 1) Then
					クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)
				End If
			Else
				クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)
				set付帯サービスコード(m利用者日付別_画面表示用List(itemsIdx), 付帯サービスコード, False, 10)
			End If


			IsUpdate = True
			show一行再表示(itemsIdx)
		End If
	End Sub

	''' <summary>
	''' Bulk button. After confirmation it sets one copy of the column's code on every displayed
	''' row, or removes it from every row. Each row is redrawn without repainting, then the list is
	''' reloaded once.
	''' </summary>
	Private Sub クライアントForm_btn一括設定Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		For i As Integer = 0 To m一括設定ボタンList.Length - 1
			If m一括設定ボタンList(i).Equals(sender) Then
				If mCmb介護保険サービス名称List(i).SelectedItem Is Nothing _
				OrElse 0 = mCmb介護保険サービス名称List(i).SelectedIndex Then
					MsgBox("「付帯サービス" & i + 1 & "」を選択してください")
					Exit For
				End If
				Dim s As String = "設定"
				If クライアントForm.radio一括解除.Checked Then
					s = "解除"
				End If
				If MsgBoxResult.No = MsgBox("「" & CType(mCmb介護保険サービス名称List(i).SelectedItem, cComboData).表示テキスト情報(0).表示テキスト & "」の一括" & s & "を行いますか？", MsgBoxStyle.YesNo) Then
					Exit For
				End If

				' Setting with count 1 first removes existing copies, so a row that had three
				' copies of the code ends with one. Each row whose service does not accept the
				' code shows its own message.
				For j As Integer = 0 To m利用者日付別_画面表示用List.Length - 1
					Dim b As Boolean = クライアントForm.radio一括設定.Checked
					set付帯サービスコード(m利用者日付別_画面表示用List(j), CType(mCmb介護保険サービス名称List(i).SelectedItem, cComboData).内部キー, b, 1)
					show一行再表示(j, False)

					IsUpdate = True
				Next

				' Reloads are re-enabled before the single reload, so it always runs.
				mIsIgnoreRenew = False
				refresh一覧()

			End If
		Next
	End Sub

	''' <summary>
	''' Changes one record's nine slots for a code and returns True only when at least one copy was
	''' placed. Removal replaces every matching slot with "---". Setting checks that the code exists
	''' and applies to the record's service type, clears existing copies, then fills the first free
	''' slots up to i個数. Totals are recomputed in every case.
	''' </summary>
	Private Function set付帯サービスコード(ByRef o一覧利用者データ As c一覧_日常業務_日付別 _
	, ByVal i付帯サービスコード As String _
	, ByVal isSet As Boolean _
	, ByVal i個数 As Integer _
	) As Boolean
		Dim isTrue As Boolean = False

		If Not isSet Then
			For i As Integer = 0 To o一覧利用者データ.付帯_サービスコードList.Length - 1
				If i付帯サービスコード = o一覧利用者データ.付帯_サービスコードList(i) Then
					o一覧利用者データ.付帯_サービスコードList(i) = "---"
					i個数 -= 1
				End If
			Next
		Else
			Dim mHokengai As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(i付帯サービスコード)

			' Unknown codes leave the record untouched and return False.
			If "" = mHokengai.課金コード Then
			Else
				' Applicability is judged by the master entry's indexer for the first two digits
				' of the record's six-digit service code.
				If Not mHokengai(fc.ToInt(Mid(o一覧利用者データ.サービスコード6桁, 1, 2))) Then
					'○○の項目については該当介護保険サービスの対象となる付帯サービスではありません
					If i個数 = 1 Then
						' The warning is shown only for single-copy requests; menu counts above
						' one fail without a message.
						MsgBox("「" & mHokengai.課金名称 & "」は、介護保険サービス(" & o一覧利用者データ.サービス名称 & ")の対象となる付帯サービスではありません")
					End If
				Else
					Dim ori個数 As Integer = i個数
					' Existing copies are cleared first, so a request sets the total number of
					' copies rather than adding to it.
					For i As Integer = 0 To o一覧利用者データ.付帯_サービスコードList.Length - 1
						If i付帯サービスコード = o一覧利用者データ.付帯_サービスコードList(i) Then
							'同じのがあったら、該当を解除
							o一覧利用者データ.付帯_サービスコードList(i) = "---"
						End If
					Next
					' Fills free slots in order. With seven slots used by other codes, a request
					' for 3 places two copies, leaves i個数 at 1 and reports that only 2 were
					' assigned.
					If 0 < i個数 Then
						For i As Integer = 0 To o一覧利用者データ.付帯_サービスコードList.Length - 1
							If "---" = o一覧利用者データ.付帯_サービスコードList(i) Then
								'空きに、設定
								o一覧利用者データ.付帯_サービスコードList(i) = i付帯サービスコード
								isTrue = True

								i個数 -= 1
								If i個数 < 1 Then
									'同じものを削除
									For j As Integer = i + 1 To o一覧利用者データ.付帯_サービスコードList.Length - 1
										If o一覧利用者データ.付帯_サービスコードList(j) = i付帯サービスコード Then
											o一覧利用者データ.付帯_サービスコードList(j) = "---"
										End If
									Next
									Exit For
								End If
							End If
						Next
					End If
					' A remainder means the nine slots ran out. If nothing could be placed, the
					' message says so and the function returns False.
					If 0 < i個数 Then
						If ori個数 <> i個数 Then
							MsgBox("一日の割当てが最大9個までなので、" & ori個数 - i個数 & "個のみ割当てました")
						Else
							MsgBox("一日の割当てが最大9個までなので、割り当てできません")
						End If
					End If
				End If
			End If
		End If
		show合計_金額と件数()
		Return isTrue
	End Function

	''' <summary>
	''' Loads every care record for the own offices in the day (page 0) or month (pages 1 to 3) and
	''' turns each into a nine-slot c一覧_日常業務_日付別. It sorts them, and for pages 2 and 3 builds the
	''' per-date or per-user aggregates. Pass isRefresh False to skip reloading the base list.
	''' </summary>
	Private Sub createRiyosyaList(Optional ByVal isRefresh As Boolean = True)
		Using New cWaitカーソル(Run.メインフレームForm, True)
			With クライアントForm
				.My一覧SelectList_日常業務_付帯1._ShowAllButton(False)

				Dim OriginalSQL As String = ""

				Dim 対象日時To, 基準年月日 As Date
				基準年月日 = .date対象年月日._My日付
				対象日時To = 基準年月日
				Dim 小規模多機能サービス種類 As en.小規模多機能サービス種別 = en.小規模多機能サービス種別.未定義
				' In the composite and small multi-function editions, the service-type button
				' value selects one sub-kind; other values leave it undefined, which keeps all
				' sub-kinds.
				If fc.Is複合型サービス版_認証済み OrElse fc.Is小規模多機能版_認証済み Then
					If 11 = クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 Then
						小規模多機能サービス種類 = en.小規模多機能サービス種別.訪問
					ElseIf 13 = クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 Then
						小規模多機能サービス種類 = en.小規模多機能サービス種別.複合型サービス_訪問看護
					ElseIf 15 = クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 Then
						小規模多機能サービス種類 = en.小規模多機能サービス種別.通所
					ElseIf 21 = クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 Then
						小規模多機能サービス種類 = en.小規模多機能サービス種別.宿泊
					End If
				End If
				' Page 0 covers the picker's day up to 23:59:59; pages 1 to 3 cover the first to
				' the last day of the selected month, up to 23:59:59.
				If 0 = mPageNo Then
					対象日時To = CDate(fc.d日付関係.西暦YMD(基準年月日) & " 23:59:59")

				ElseIf 1 = mPageNo OrElse 2 = mPageNo OrElse 3 = mPageNo Then
					基準年月日 = fc.d日付関係.月初(CDate(CType(.cmb基準年月.SelectedItem, cComboData).内部キー))
					対象日時To = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.月末(基準年月日)) & " 23:59:59")
					If 1 = mPageNo Then
						' Page 1 reads only the selected user's records, with quotes doubled. With
						' no user selected, the clause [更新キー] Is Null is used instead.
						If "" <> mFirstCare_共通情報.Selected利用者Key Then
							OriginalSQL = String.Format(" And [FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"))
						Else
							OriginalSQL = " And [更新キー] Is Null"
						End If
					End If
				End If

				Dim StrServiceType As String = ""

				Dim SelectedServiceType As Integer = f_get選択中_サービス種類()
				' With a type selected, the 居宅 button keeps that type's two-digit code. The 予防
				' button keeps its preventive counterpart, or uses the null-key clause when the
				' counterpart is the same code. With neither button on, both codes are kept.
				If 0 < SelectedServiceType Then
					If .MyBtn居宅._MyIs選択状態 OrElse .MyBtn予防._MyIs選択状態 Then
						If .MyBtn居宅._MyIs選択状態 Then
							StrServiceType = String.Format("(SubString([対象_サービス種類], 1, 2) = '{0}') And ", SelectedServiceType)
						Else
							'予防の時
							Dim 予防ver As Integer = c請求_基本.Get居宅To予防_サービス種類(SelectedServiceType)
							If 予防ver = SelectedServiceType Then
								StrServiceType = String.Format("([更新キー] Is Null) And ")
							Else
								StrServiceType = String.Format("(SubString([対象_サービス種類], 1, 2) = '{0}') And ", 予防ver)
							End If
						End If

					Else
						StrServiceType = String.Format("(SubString([対象_サービス種類], 1, 2) = '{0}' Or SubString([対象_サービス種類], 1, 2) = '{1}') And ", SelectedServiceType, c請求_基本.Get居宅To予防_サービス種類(SelectedServiceType))
					End If
				End If

				StrServiceType = fc.s文字関係.connect文字列(" ", StrServiceType, "And ")

				' Records whose type starts with "99" are always excluded.
				StrServiceType &= "(SubString([対象_サービス種類], 1, 2) <> '99') "

				Dim 文字列One As New cSqlString
				' Collects the own-office key for each type code from 11 to 99, except 43 and 46,
				' into a condition on FK_サービス事業所.
				For i As Integer = 11 To 99
					If 43 = i OrElse 46 = i Then Continue For

					文字列One.Add(mCashManager.認証適用後のサービス種類別自社FK_事業所List(i), "'", ",", "")
				Next
				Dim strFK_事業所 As String = 文字列One.Text("FK_サービス事業所", True)

				Dim ado As cAdo = fc.AdoObj_Seq
				With ado
					Dim 月間List As New List(Of c請求_月単位情報)
					' Pages 0 and 1 load each user's monthly information, so the service code of
					' each record can be recalculated below.
					If 0 = mPageNo OrElse 1 = mPageNo Then

						.GetRs_SelectAll("T_実績管理_月単位情報", "[実績_対象年月] = '" & fc.d日付関係.西暦YM_Int(基準年月日) & "' " & OriginalSQL)

						Dim 月間データ月単位情報 As c請求_月単位情報
						Do While Not .EOF
							月間データ月単位情報 = New c請求_月単位情報(.GetString("FK_利用者"), fc.d日付関係.西暦YM_Int(基準年月日))
							月間データ月単位情報.LoadData_Ado(ado, en.プランまたは実績.実績)
							月間List.Add(月間データ月単位情報)

							.MoveNext()
						Loop
					End If


					Dim intLast As Integer = -1
					ReDim m利用者日付別_全利用者List(5000)

					For Each adoRow As cAdo In New SelectAll("T_実績管理_居宅_月間", String.Format("[サービス開始日時] Between '{0}' And '{1}' {2} {3} {4}", 基準年月日, 対象日時To, StrServiceType, strFK_事業所, OriginalSQL), "[サービス開始日時]", ado)
						' A record counts only when its office is the own office registered for
						' its own service type.
						If adoRow.GetString("FK_サービス事業所") <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(adoRow.GetString("対象_サービス種類"))) Then
							'単独では、事業所マスタの認識はないが、この機能を登録した自社という捉え事業所はチェックしておく
							Continue For
						End If

						Dim cd As New c一覧_日常業務_日付別

						cd.FK_利用者 = .GetString("FK_利用者")
						cd.cr = mCashManager.Get利用者情報(cd.FK_利用者)
						' Users that are not valid are dropped, except on page 1.
						If 1 <> mPageNo AndAlso Not cd.cr.IsYuko Then
							Continue For
						End If
						' Nine slots, all starting as "---"; this bounds how many extra services
						' one record can carry.
						cd.付帯_サービスコードList = New String(8) {}
						For i As Integer = 0 To cd.付帯_サービスコードList.Length - 1
							cd.付帯_サービスコードList(i) = "---"
						Next

						cd.更新キー = .GetString("更新キー")
						cd.サービス日 = CDate(fc.d日付関係.西暦YMD(.GetDate("サービス開始日時")))
						cd.開始時間 = .GetDate("サービス開始日時")
						cd.終了時間 = .GetDate("サービス終了日時")

						cd.訪問介護_介護内容区分 = .GetString("対象_個別項目01")

						Dim 月間D As New c月間DB_データ
						月間D.LoadData_Ado(ado, en.プランまたは実績.実績)
						' Initial-addition rows and standalone reduction rows of type 7X are not
						' listed.
						If 月間D.Is地域密着型_7X_初期加算行 Then Continue For
						If 月間D.Is地域密着型_7X_減算独立行 Then Continue For
						cd.小規模多機能サービス種別 = c共通_各サービス.小規模多機能.Cast小規模多機能サービス種別(月間D.対象_7X_小規模多機能_サービス種別)
						If fc.Is複合型サービス版_認証済み OrElse fc.Is小規模多機能版_認証済み Then
							If en.小規模多機能サービス種別.未定義 = 小規模多機能サービス種類 _
							OrElse 小規模多機能サービス種類 = cd.小規模多機能サービス種別 Then
							Else
								Continue For
							End If
						End If
						For Each 月間Day As c請求_月単位情報 In 月間List
							If 月間Day.FK_利用者 = cd.FK_利用者 Then
								月間D.Setサービスコード再計算(月間Day, cd.cr)
								Exit For
							End If
						Next

						Dim sb As New cSqlString
						' In 課金情報_リスト, lines are separated by CR or by the text "&r_". Each line
						' is split on tabs, and its second field is a charge code. Only codes
						' whose relation is 2 fill slots, in stored order, and reading stops once
						' the ninth slot is filled.
						Dim 課金情報s() As String = Split(Replace(.GetString("課金情報_リスト"), "&r_", vbCr), vbCr)
						Dim iIdx As Integer = -1
						For Each 課金情報in1 As String In 課金情報s
							Dim x() As String = Split(課金情報in1, vbTab)
							x = fc.s文字関係.RedimPreserve(x, 2)
							Dim mK As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(x(1))
							If "" <> mK.課金コード Then
								If 2 = fc.ToInt(mK.介護保険サービス種類との関連) Then
									iIdx += 1
									cd.付帯_サービスコードList(iIdx) = mK.課金コード
									sb.Add(mK.課金コード, True, "", ",", "")

									If 8 = iIdx Then Exit For
								End If
							End If
						Next
						cd.サービス種類数 = sb.List.Length

						' Records of users unknown to the cache are left out of the list.
						If "" <> cd.cr.PK_Key Then
							Dim hk As cCashHokensyo = cd.cr.GetHokensyoInf(fc.d日付関係.月末(cd.サービス日))
							cd.保険証情報 = hk

							' The six-digit code joins the first two digits of the service type to
							' the service code. Type 99 takes its name from the extra-service
							' master; the others take theirs from the care master.
							cd.サービスコード6桁 = Mid(月間D.対象_サービス種類, 1, 2) & 月間D.対象_サービスコード
							Dim サービス名称 As String = ""
							Dim 単位数SS As String = ""
							Dim 行単位数 As Integer = 0
							If 99 = fc.ToInt(Mid(cd.サービスコード6桁, 1, 2)) Then
								Dim mHoken As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(.GetString("対象_個別項目01"))
								If "" <> mHoken.課金コード Then
									サービス名称 = mHoken.課金名称
								End If


							Else
								Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(cd.サービス日, cd.サービスコード6桁, サービス名称, 行単位数)

								If fc.Is小規模多機能版_認証済み Then
									サービス名称 = c共通_各サービス.小規模多機能.Get小規模多機能_略称_最短(cd.サービス名称, cd.サービスコード6桁, cd.小規模多機能サービス種別)
								End If
							End If
							cd.サービス名称 = サービス名称

							If UBound(m利用者日付別_全利用者List) <= intLast + 1 Then
								intLast = 0
							End If
							intLast += 1
							m利用者日付別_全利用者List(intLast) = cd
						End If
					Next

					' Trims to the last filled index; with no records intLast stays -1 and the
					' array becomes empty.
					ReDim Preserve m利用者日付別_全利用者List(intLast)
					Array.Sort(m利用者日付別_全利用者List, New cCashComparer(Of c一覧_日常業務_日付別)(en.ソート順.昇順))

					' Buckets indexed by day of month.
					Dim array日付毎(31) As c一覧_日常業務_月別表示_日付毎用
					ReDim m月別表示_日付毎用List(-1)
					ReDim m月別表示_利用者毎_全利用者分List(-1)

					ReDim m月別表示_利用者毎_表示用List(-1)

					If 0 = mPageNo OrElse 1 = mPageNo Then
						Make初期データリスト(m利用者日付別_全利用者List)
					ElseIf 2 = mPageNo Then
						' On page 2, each non-empty slot adds the record's user to that day's
						' distinct users and counts the code. Two records on the 5th for the same
						' user, with slots A, B and A, give one user and counts A 2, B 1. Days
						' with no extra services get no bucket.
						For Each 一覧 As c一覧_日常業務_日付別 In m利用者日付別_全利用者List
							'm月別表示_日付毎用Listを作る
							Dim index日付 As Integer = fc.d日付関係.日付D_Int(一覧.サービス日)
							For Each 付帯サービス As String In 一覧.付帯_サービスコードList
								If "---" = 付帯サービス Then
									Continue For
								End If
								If array日付毎(index日付) Is Nothing Then
									array日付毎(index日付) = New c一覧_日常業務_月別表示_日付毎用
									array日付毎(index日付).サービス年月日 = CDate(fc.d日付関係.西暦YMD(一覧.サービス日))
								End If
								array日付毎(index日付).Add利用者(一覧.FK_利用者)
								array日付毎(index日付).Add付帯サービス(付帯サービス)
							Next
						Next

						' Non-empty buckets are copied out in day order.
						Dim index As Integer = -1
						For Each 日付 As c一覧_日常業務_月別表示_日付毎用 In array日付毎
							If 日付 IsNot Nothing Then
								index += 1
								ReDim Preserve m月別表示_日付毎用List(index)
								m月別表示_日付毎用List(index) = 日付
							End If
						Next
						Make初期データリスト(m月別表示_日付毎用List)
					ElseIf 3 = mPageNo Then
						' Page 3 folds the records into one aggregate per user; Add利用者 skips users
						' unknown to the cache.
						Dim m利用者List As New List(Of c一覧_日常業務_月別表示_利用者毎用)
						For Each d As c一覧_日常業務_日付別 In m利用者日付別_全利用者List
							c一覧_日常業務_月別表示_利用者毎用.Add利用者(m利用者List, d.サービス日, d.FK_利用者, d.付帯_サービスコードList, d.更新キー)
						Next

						ReDim m月別表示_利用者毎_全利用者分List(m利用者List.Count - 1)
						For i As Integer = 0 To m月別表示_利用者毎_全利用者分List.Length - 1
							m月別表示_利用者毎_全利用者分List(i) = m利用者List(i)
						Next

						Make初期データリスト(m月別表示_利用者毎_全利用者分List)
					End If


				End With

				If isRefresh Then
					refresh一覧()
				End If
				' A fresh load never has unsaved edits.
				IsUpdate = False
			End With
		End Using
	End Sub

	''' <summary>
	''' Fills the insurance data of a list row as of the picker's date; nothing changes when the
	''' user has no card on that date.
	''' </summary>
	Public Overrides Sub SetData1行分(ByVal id As c一覧表示_データクラス)
		If id.利用者キャッシュデータ Is Nothing Then
			Exit Sub
		End If

		Dim hk As cCashHokensyo = id.利用者キャッシュデータ.GetHokensyoInf(クライアントForm.date対象年月日._My日付)
		If "" <> hk.HihoNo Then
			id.被保険者証データ = hk
			id.要介護度 = hk.Yokaigodo
			id.Dis要介護度 = hk.Yokaigodo
			id.Chk予防 = hk.IsYobo
		End If
	End Sub

	''' <summary>
	''' Reloads the base list unless reloads are held back.
	''' </summary>
	Private Sub refresh一覧()
		If mIsIgnoreRenew = False Then
			MyBase.Reload画面上のリスト(True)
		End If
	End Sub

	''' <summary>
	''' Only users with an insurance card on the picker's date may join the list.
	''' </summary>
	Public Overrides Function Is利用者_一覧リスト_登録可能(ByVal cr As cCashRiyosya) As Boolean
		Dim ret As Boolean = True

		Dim 対象日付 As Date = クライアントForm.date対象年月日._My日付
		Dim hk As cCashHokensyo = cr.GetHokensyoInf(対象日付)
		If "" = hk.HihoNo Then
			ret = False
		End If

		Return ret
	End Function

	''' <summary>
	''' Builds the display item of one row, laying the text out at fixed x positions per page. Page
	''' 3 rows are keyed by user key, the others by update key.
	''' </summary>
	Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
		If id.利用者キャッシュデータ Is Nothing Then
			Exit Sub
		End If

		If 3 = mPageNo Then
			'月別表示利用者毎
			cd = New c一覧ComboData(False, "", "", id.内部キー_FK_利用者)
		Else
			cd = New c一覧ComboData(False, "", "", id.内部キー_更新キー)
		End If

		Dim Left1 As Integer
		Dim Color1 As Color = Color.Black
		Dim Color2 As Color = Color.Black
		Left1 = 2
		' Pages 0 and 3 start with the user name, drawn in the preventive-care color for
		' preventive users.
		If 0 = mPageNo OrElse 3 = mPageNo Then
			If id.被保険者証データ.IsYobo Then
				Color2 = PropIni.Get介護予防_文字色()
			End If

			Create表示項目(cd, fc.s文字関係.Mid_半角文字数指定(id.Dis利用者名, 13, False), Left1, Color2, False, , 9)

			If 3 = mPageNo Then
				Left1 += 104
				Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(CStr(id.表示用_利用回数), 3) & "回", Left1, Color1, False, , 9)

				Left1 = 231
				Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定("\" & Format(id.表示用_付帯サービス_行ごとの合計金額, "#,###,##0"), 9), Left1, Color1, False, , 9)
			End If
		End If


		' Pages 1 and 2 start with the date at x 2 and its weekday at x 52, with Saturday in a
		' blue tone and Sunday in a red tone.
		If mPageNo = 1 OrElse mPageNo = 2 Then
			Create表示項目(cd, fc.d日付関係.和暦MD(id.表示用_サービス日), Left1, Color1, False, , 9)

			Dim c曜日 As Color = Color1
			Dim strWeek As String
			strWeek = Mid(fc.d日付関係.曜日_String(id.表示用_サービス日), 1, 1)
			If "土" = strWeek Then
				c曜日 = Color.FromArgb(70, 130, 180)
			ElseIf "日" = strWeek Then
				c曜日 = Color.FromArgb(255, 96, 96)
			End If
			Left1 += 50
			Create表示項目(cd, "(" & strWeek & ")", Left1, c曜日, False, , 9)
		End If

		If mPageNo = 2 Then
			'月別表示日付毎
			Left1 += 55
			Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(CStr(id.表示用_利用者件数), 3) & "名", Left1, Color1, False, , 9)

			Left1 = 232
			Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定("\" & Format(id.表示用_付帯サービス_行ごとの合計金額, "#,###,##0"), 9), Left1, Color1, False, , 9)
		End If
		' Pages 2 and 3 show each column's count from the row's parallel code and count arrays, or
		' "---". The total count turns red when the shown columns do not add up to the row's
		' total.
		If mPageNo = 2 OrElse mPageNo = 3 Then
			'月別表示利用者毎、日付毎
			Dim 行ごとの合計件数 As Integer = 0
			Dim str個数 As String
			Left1 = mCmb介護保険サービス名称List(0).Left + 45
			For i As Integer = 0 To mCmb介護保険サービス名称List.Length - 1
				str個数 = "---"
				If mCmb介護保険サービス名称List(i).SelectedItem IsNot Nothing Then
					For j As Integer = 0 To id.付帯_サービス_保険外コード.Length - 1
						If id.付帯_サービス_保険外コード(j) = CType(mCmb介護保険サービス名称List(i).SelectedItem, cComboData).内部キー Then
							str個数 = fc.s文字関係.To文字列_半角文字数桁固定(CStr(id.付帯_サービス_保険外件数(j)), 3) & "件"
							行ごとの合計件数 += id.付帯_サービス_保険外件数(j)
							Exit For
						End If
					Next
				End If

				Create表示項目(cd, str個数, Left1, Color1, False, , 9)
				Left1 += (mCmb介護保険サービス名称List(0).Width + 2)
			Next

			Dim c件数 As Color = Color1
			If 行ごとの合計件数 <> id.表示用_付帯サービス_行ごとの合計件数 Then
				c件数 = Color.FromArgb(192, 0, 64)
			End If
			Left1 = 166
			Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(CStr(id.表示用_付帯サービス_行ごとの合計件数), 3) & "件", Left1, c件数, False, , 9)
		End If

		' Pages 0 and 1 both continue at x 92 (2 + 100 − 10, or 52 + 50 − 10), then put the name
		' at 174 and the kind count at 284.
		If mPageNo = 0 OrElse mPageNo = 1 Then
			If 0 = mPageNo Then
				Left1 += 100
			Else
				Left1 += 50
			End If

			Left1 -= 10
			' A time span containing both 00:00 and 23:59 is shown as an overnight stay.
			If 0 < InStr(id.表示用_サービス開始_終了時間, "00:00") AndAlso 0 < InStr(id.表示用_サービス開始_終了時間, "23:59") Then
				Create表示項目(cd, "  (宿泊)  ", Left1, Color1, False, , 9)
			Else
				Create表示項目(cd, id.表示用_サービス開始_終了時間, Left1, Color1, False, , 9)
			End If

			Dim サービス名称 As String = id.表示用_サービス名称
			If fc.Is小規模多機能版_認証済み Then
				If "" <> サービス名称 Then
					' In the small multi-function edition, a trailing "・" is cut from the name.
					If "・" = Mid(サービス名称, Len(サービス名称)) Then
						サービス名称 = Mid(サービス名称, 1, Len(サービス名称) - 1)
					End If
				End If
			End If

			Left1 += 82
			Create表示項目(cd, fc.s文字関係.Mid_半角文字数指定(サービス名称, 18, False), Left1, Color1, False, , 9)
			Left1 += 110
			Create表示項目(cd, "(" & CStr(id.表示用_サービス種類数) & ")", Left1, Color1, False, , 9)

			With クライアントForm.My一覧SelectList_日常業務_付帯1
				Dim intIdx As Integer
				intIdx = Math.Max(0, .My一覧SelectList1._My行頭Index)

				' For rows inside the visible window, the first six slot codes are added as extra
				' items from x 2000, 50 apart; rows scrolled out of view get none.
				For i As Integer = 0 To m利用者日付別_画面表示用List.Length - 1
					Dim 一覧 As c一覧_日常業務_日付別 = m利用者日付別_画面表示用List(i)
					If 一覧.更新キー = id.内部キー_更新キー Then
						Dim 表示行頭Idx As Integer = i - intIdx
						If 0 <= 表示行頭Idx AndAlso 表示行頭Idx <= .My一覧SelectList1.MyGradSelectList1._My行数 - 1 Then
							Left1 = 2000
							For iボタン As Integer = 0 To m一行当りのボタン数 - 1
								Create表示項目(cd, m利用者日付別_画面表示用List(i).付帯_サービスコードList(iボタン), Left1, Color.Black, False, , 9)
								Left1 += 50
							Next
						End If
						Exit For
					End If
				Next
			End With
		End If
	End Sub

	''' <summary>
	''' The per-date summary mixes users, so it opts out of the 居宅/予防 split.
	''' </summary>
	Public Overrides Function Is居宅と予防の判定あり() As Boolean
		If 2 = mPageNo Then
			'月別表示（日付毎）
			Return False
		End If
		Return True
	End Function

	''' <summary>
	''' After the base filter, maps 表示データリスト back onto the local arrays, recomputes the totals and
	''' refills the debug code list.
	''' </summary>
	Public Overrides Sub Renew表示用リストBy条件一致()
		MyBase.Renew表示用リストBy条件一致()

		If mPageNo = 0 OrElse mPageNo = 1 Then
			' On pages 0 and 1, display rows are found by update key in the order of 表示データリスト, and
			' the array is trimmed to the matches.
			ReDim m利用者日付別_画面表示用List(表示データリスト.Count - 1)
			Dim index As Integer = -1
			For Each d As c一覧表示_データクラス In 表示データリスト
				For Each d2 As c一覧_日常業務_日付別 In m利用者日付別_全利用者List
					If d2.更新キー = d.内部キー_更新キー Then
						index += 1
						m利用者日付別_画面表示用List(index) = d2
						Exit For
					End If
				Next
			Next
			ReDim Preserve m利用者日付別_画面表示用List(index)
		ElseIf mPageNo = 2 Then

			' Page 2 rebuilds its buckets using the 居宅/予防 option: 1 drops preventive users, 2
			' drops the others and 0 keeps all. The base filter then runs again on the new
			' buckets.
			Dim array日付毎(31) As c一覧_日常業務_月別表示_日付毎用
			For Each 一覧 As c一覧_日常業務_日付別 In m利用者日付別_全利用者List
				'm月別表示_日付毎用Listを作る
				Dim index日付 As Integer = fc.d日付関係.日付D_Int(一覧.サービス日)
				For Each 付帯サービス As String In 一覧.付帯_サービスコードList
					If 0 <> Option居宅予防 Then
						If 一覧.保険証情報.IsYobo AndAlso 1 = Option居宅予防 Then
							Continue For
						ElseIf Not 一覧.保険証情報.IsYobo AndAlso 2 = Option居宅予防 Then
							Continue For
						End If
					End If
					If "---" = 付帯サービス Then
						Continue For
					End If
					If array日付毎(index日付) Is Nothing Then
						array日付毎(index日付) = New c一覧_日常業務_月別表示_日付毎用
						array日付毎(index日付).サービス年月日 = CDate(fc.d日付関係.西暦YMD(一覧.サービス日))
					End If
					array日付毎(index日付).Add利用者(一覧.FK_利用者)
					array日付毎(index日付).Add付帯サービス(付帯サービス)
				Next
			Next

			Dim index As Integer = -1
			ReDim m月別表示_日付毎用List(-1)
			For Each 日付 As c一覧_日常業務_月別表示_日付毎用 In array日付毎
				If 日付 IsNot Nothing Then
					index += 1
					ReDim Preserve m月別表示_日付毎用List(index)
					m月別表示_日付毎用List(index) = 日付
				End If
			Next
			Make初期データリスト(m月別表示_日付毎用List)

			MyBase.Renew表示用リストBy条件一致()
		ElseIf mPageNo = 3 Then
			' Page 3 matches aggregates by update key, which each aggregate takes from its first
			' record.
			ReDim m月別表示_利用者毎_表示用List(表示データリスト.Count - 1)
			Dim index As Integer = -1
			For Each d As c一覧表示_データクラス In 表示データリスト
				For Each d2 As c一覧_日常業務_月別表示_利用者毎用 In m月別表示_利用者毎_全利用者分List
					If d2.更新キー = d.内部キー_更新キー Then
						index += 1
						m月別表示_利用者毎_表示用List(index) = d2
						Exit For
					End If
				Next
			Next

			ReDim Preserve m月別表示_利用者毎_表示用List(index)
		End If


		With クライアントForm
			.My一覧SelectList_日常業務_付帯1._ShowAllButton(False)
		End With

		show合計_金額と件数()

		' Distinct codes across all loaded records, up to 301, for the debug combo shown only when
		' the PropIni flag is set.
		Dim arrayコード(300) As String
		Dim iindex As Integer
		For Each d As c一覧_日常業務_日付別 In m利用者日付別_全利用者List
			For i As Integer = 0 To d.付帯_サービスコードList.Length - 1
				If "---" = d.付帯_サービスコードList(i) Then
					Continue For
				End If
				For iindex = 0 To arrayコード.Length - 1
					If d.付帯_サービスコードList(i) = arrayコード(iindex) Then
						Exit For
					End If
					If "" = arrayコード(iindex) Then
						arrayコード(iindex) = d.付帯_サービスコードList(i)
						Exit For
					End If
				Next
			Next
		Next

		With クライアントForm.cmb付帯サービス一覧
			.BeginUpdate()
			With .Items
				.Clear()
				For i As Integer = 0 To arrayコード.Length - 1
					If "" = arrayコード(i) Then
						Exit For
					End If

					Dim mHoken As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(arrayコード(i))
					If "" <> mHoken.課金コード Then
						.Add(mHoken.課金コード & " " & mHoken.課金名称)
					End If
				Next
			End With
			.EndUpdate()
			.BringToFront()
		End With
	End Sub

	''' <summary>
	''' Recomputes each column's unit price and count for the displayed rows, then writes the
	''' per-column and overall totals. A column priced 300 and used four times shows "計 1,200 円" and
	''' "計 4 件".
	''' </summary>
	Private Sub show合計_金額と件数()
		Dim QTY合計 As Integer = 0
		Dim count合計 As Integer = 0

		' Both arrays are reallocated, so the counts start at zero on every call.
		ReDim m付帯サービス件数List(UBound(m選択済み_介護保険サービスコードList))
		ReDim m付帯サービス単価List(UBound(m選択済み_介護保険サービスコードList))

		For i As Integer = 0 To m選択済み_介護保険サービスコードList.Length - 1
			If "---" <> m選択済み_介護保険サービスコードList(i) Then
				Dim mHokengai As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(m選択済み_介護保険サービスコードList(i))

				If "" <> mHokengai.課金コード Then
					m付帯サービス単価List(i) = mHokengai.金額
					' Pages 0 and 1 count slot occurrences; pages 2 and 3 add up the stored counts
					' of their aggregates.
					If 0 = mPageNo OrElse 1 = mPageNo Then
						For iOver As Integer = 0 To m利用者日付別_画面表示用List.Length - 1
							For j As Integer = 0 To m利用者日付別_画面表示用List(iOver).付帯_サービスコードList.Length - 1
								If mHokengai.課金コード = m利用者日付別_画面表示用List(iOver).付帯_サービスコードList(j) Then
									m付帯サービス件数List(i) += 1
								End If
							Next
						Next
					ElseIf 2 = mPageNo Then
						For iOver As Integer = 0 To m月別表示_日付毎用List.Length - 1
							For j As Integer = 0 To m月別表示_日付毎用List(iOver).付帯サービスリスト.Count - 1
								If mHokengai.課金コード = m月別表示_日付毎用List(iOver).付帯サービスリスト(j) Then
									m付帯サービス件数List(i) += m月別表示_日付毎用List(iOver).付帯サービス件数(j)
								End If
							Next
						Next
					ElseIf 3 = mPageNo Then
						For iOver As Integer = 0 To m月別表示_利用者毎_表示用List.Length - 1
							For j As Integer = 0 To m月別表示_利用者毎_表示用List(iOver).付帯サービスリスト.Count - 1
								If mHokengai.課金コード = m月別表示_利用者毎_表示用List(iOver).付帯サービスリスト(j) Then
									m付帯サービス件数List(i) += m月別表示_利用者毎_表示用List(iOver).付帯サービス件数(j)
								End If
							Next
						Next
					End If
				End If
			End If
		Next

		For i As Integer = 0 To m合計金額List.Length - 1
			If "---" <> m選択済み_介護保険サービスコードList(i) Then
				QTY合計 += m付帯サービス単価List(i) * m付帯サービス件数List(i)
				m合計金額List(i).Text = "計 " & Format(m付帯サービス単価List(i) * m付帯サービス件数List(i), "###,##0") & " 円"
				m合計件数List(i).Text = "計 " & Format(m付帯サービス件数List(i), "##0") & " 件"
			Else
				m合計金額List(i).Text = ""
				m合計件数List(i).Text = ""
			End If
		Next

		QTY合計 = 0
		count合計 = 0

		' The overall totals cover every code in the displayed rows, including codes that have no
		' column.
		If 0 = mPageNo OrElse 1 = mPageNo Then
			For i As Integer = 0 To m利用者日付別_画面表示用List.Length - 1
				For j As Integer = 0 To m利用者日付別_画面表示用List(i).付帯_サービスコードList.Length - 1
					If "---" = m利用者日付別_画面表示用List(i).付帯_サービスコードList(j) Then
						Continue For
					End If
					Dim mHokengai As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(m利用者日付別_画面表示用List(i).付帯_サービスコードList(j))
					If "" <> mHokengai.課金コード Then
						QTY合計 += mHokengai.金額
						count合計 += 1
					End If
				Next
			Next
		ElseIf 2 = mPageNo Then
			For i As Integer = 0 To m月別表示_日付毎用List.Length - 1
				Dim QTY1 As Integer = 0
				Dim count1 As Integer = 0
				m月別表示_日付毎用List(i).Calc日付単位の合計(count1, QTY1)
				QTY合計 += QTY1
				count合計 += count1
			Next
		ElseIf 3 = mPageNo Then
			For i As Integer = 0 To m月別表示_利用者毎_表示用List.Length - 1
				Dim QTY1 As Integer = 0
				Dim count1 As Integer = 0
				m月別表示_利用者毎_表示用List(i).Calc利用者単位の合計(count1, QTY1)
				QTY合計 += QTY1
				count合計 += count1
			Next
		End If

		' Page 0 labels its totals per day, the other pages per month.
		Dim s種類 As String = "対象日"
		If 1 = mPageNo OrElse 2 = mPageNo OrElse 3 = mPageNo Then
			s種類 = "対象月"
		End If

		クライアントForm.lbl画面別_対象XX件数.Text = s種類 & "件数 " & Format(count合計, "#,##0") & " 件"
		クライアントForm.lbl画面別_対象XX合計.Text = s種類 & "合計 " & Format(QTY合計, "###,###,##0") & " 円"

	End Sub

	''' <summary>
	''' Writes slot changes back to the stored records under a user lock. Each displayed record's
	''' 課金情報_リスト is compared slot by slot and rewritten only if something differs. The lock is
	''' released on success and cancelled on failure, which is also logged; only success turns the
	''' save button off.
	''' </summary>
	Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
		Dim ado As cAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

		Dim succeed As Boolean = False
		Try
			With ado
				Dim sqlWhere As New cSqlString
				Dim 一覧利用者データ As c一覧_日常業務_日付別
				For Each 一覧利用者データ In m利用者日付別_画面表示用List
					sqlWhere.Add(一覧利用者データ.更新キー, "'", ",", "")
				Next
				' Opens the stored rows of every displayed record for update, selected by update
				' key.
				.GetRs_Update("T_実績管理_居宅_月間", sqlWhere.Text("更新キー", False))

				Do While Not .EOF
					Dim 変更があった As Boolean = False
					Dim sサービス更新キー As String = .GetString("更新キー")
					For Each 一覧利用者データ In m利用者日付別_画面表示用List
						If sサービス更新キー = 一覧利用者データ.更新キー Then
							'該当 
							'サービスコードの部分を上書き

							Dim 課金情報一行s() As String = Split(Replace(.GetString("課金情報_リスト"), "&r_", vbCr), vbCr)
							課金情報一行s = fc.s文字関係.RedimPreserve(課金情報一行s, 8)
							' The list holds only the extra-service charges, in stored order: slot j is the
							' j-th line that is not another charge, and other charges keep their lines.
							Dim is他の課金 = Function(code As String) "" <> code AndAlso 2 <> fc.ToInt(mCashManager.Get保険外サービス情報(code).介護保険サービス種類との関連)
							' j counts only lines that are not other charges. A slot left empty
							' where the line still has a code, or a slot holding a different code,
							' marks the record as changed.
							Dim j As Integer = -1
							For i As Integer = 0 To 課金情報一行s.Length - 1
								Dim 課金情報1s() As String = Split(課金情報一行s(i), vbTab)
								課金情報1s = fc.s文字関係.RedimPreserve(課金情報1s, 1)
								If is他の課金(課金情報1s(1)) Then Continue For
								j += 1
								If "---" = 一覧利用者データ.付帯_サービスコードList(j) _
								AndAlso "" <> 課金情報1s(1) Then
									'Aは削除されてしまった
									変更があった = True
									Exit For
								End If
								If "---" <> 一覧利用者データ.付帯_サービスコードList(j) _
								AndAlso 一覧利用者データ.付帯_サービスコードList(j) <> 課金情報1s(1) Then
									'B違うものに変わってしまった
									変更があった = True
									Exit For
								End If
							Next
							If 変更があった Then
								Dim SaveString As String = ""
								j = -1
								' Rebuild: other-charge lines are copied unchanged. The j-th
								' remaining line keeps its first field and takes slot j's code, or
								' becomes a bare tab when the slot is empty or lies past the
								' ninth. Lines "1<tab>P" and "2<tab>Q", with P another charge and
								' slot 0 = R, become "1<tab>P" and "2<tab>R".
								For i As Integer = 0 To 課金情報一行s.Length - 1
									Dim 課金情報1s() As String = Split(課金情報一行s(i), vbTab)
									課金情報1s = fc.s文字関係.RedimPreserve(課金情報1s, 1)

									If is他の課金(課金情報1s(1)) Then
										SaveString &= 課金情報一行s(i) & vbCr
										Continue For
									End If
									j += 1
									If UBound(一覧利用者データ.付帯_サービスコードList) < j OrElse "---" = 一覧利用者データ.付帯_サービスコードList(j) Then
										SaveString &= vbTab & vbCr
									Else
										SaveString &= 課金情報1s(0) & vbTab & 一覧利用者データ.付帯_サービスコードList(j) & vbCr
									End If

								Next

								.SetString("課金情報_リスト", SaveString)
								.Update()
							End If
						End If
					Next
					.MoveNext()
				Loop


			End With
			succeed = True
		Catch ex As Exception
			' The error text goes to the log rather than to the user.
			PropLog.ErrCatchMsg = ex.Message & vbCr & ex.StackTrace
		Finally
			If Not succeed Then
				mLock.CancelLockDB(ado)
			Else
				mLock.UnLockDB(ado, "", Nothing)
			End If
			If Not succeed Then
				PropLog.ExceptionLog("日常業務（日付別）:データ保存")
			End If
		End Try

		If Not succeed Then Return False
		SetForm保存ボタン(False)

		Return True
	End Function

	''' <summary>
	''' Saves a string list as one comma-joined value in M_履歴 under the key prefix_userkey, adding
	''' the row with a new GUID when it is missing. An empty user key saves nothing.
	''' </summary>
	Public Shared Sub Save利用者別ヒストリ(ByVal iPrefix As String, ByVal iFK_利用者 As String, ByVal iコンボList() As String)
		If "" = iFK_利用者 Then
			Exit Sub
		End If
		Dim ado As cAdo = fc.AdoObj_Upd
		With ado
			Dim option値 As String = ""

			Dim strKey As String = iPrefix & "_" & iFK_利用者
			.GetRs_Update("M_履歴", String.Format("[項目名] = '{0}'", Replace(strKey, "'", "''")))
			If .EOF Then
				.Append()
				.SetString("更新キー", System.Guid.NewGuid.ToString)
			End If
			.SetString("項目名", strKey)
			.SetInt("登録Seq番号", 0)

			Dim sb As New cSqlString
			For Each コンボ項目 As String In iコンボList
				sb.Add(コンボ項目, "", ",", "")
			Next
			.SetString("値", sb.Text("", False, True))
			.Update()
		End With
	End Sub
	''' <summary>
	''' Loads the list saved by Save利用者別ヒストリ by splitting the decoded value on commas; without a
	''' row, the caller's array is left unchanged.
	''' </summary>
	Public Shared Sub Load利用者別ヒストリ(ByVal iPrefix As String, ByVal iFK_利用者 As String, ByRef iコンボList() As String)
		Dim ado As cAdo = fc.AdoObj_Seq
		With ado
			Dim option値 As String = ""

			Dim strKey As String = iPrefix & "_" & iFK_利用者
			.GetRs_SelectAll("M_履歴", String.Format("[項目名] = '{0}'", Replace(strKey, "'", "''")))
			If Not .EOF Then
				Dim str() As String = Split(.GetDecodeString("値"), ",")

				ReDim iコンボList(UBound(str))
				Array.Copy(str, iコンボList, str.Length)
			End If
		End With

	End Sub

	''' <summary>
	''' Only page 1 shows the user list beside the screen.
	''' </summary>
	Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
		If 1 = mPageNo Then
			Return en.XXリスト表示.利用者情報リスト
		End If

		Return en.XXリスト表示.リスト表示なし
	End Function

	''' <summary>
	''' The composite and small multi-function editions use the fixed types 77 and 73; otherwise the
	''' service-type button's value is used.
	''' </summary>
	Private Function f_get選択中_サービス種類() As Integer
		Dim 選択中サービス種類 As Integer
		If fc.Is複合型サービス版_認証済み Then
			選択中サービス種類 = 77
		ElseIf fc.Is小規模多機能版_認証済み Then
			選択中サービス種類 = 73
		Else
			選択中サービス種類 = クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類
		End If
		Return 選択中サービス種類
	End Function

#Region "印刷"

	''' <summary>
	''' Builds the print pages for the current mode from the displayed data and the column totals
	''' computed on screen, then shows a landscape preview of all pages. It returns False in every
	''' case.
	''' </summary>
	Public Overrides Function InvokePrintData() As Boolean
		m印刷処理.PrintDataListOfList = New System.Collections.Generic.List(Of List(Of c印刷_Cell))

		Dim PrintView As New c印刷プレビュー(en.印刷_方向.よこ, "付帯サービス一覧表")
			Dim PrintWidth As Integer = m印刷処理.PrintableSize.Width

			Dim 選択中分類 As String = CType(クライアントForm.cmb分類.SelectedItem, cComboData).内部キー
			Dim 選択中サービス種類 As Integer = クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類
			' Unlike f_get選択中_サービス種類, this replaces the button value with the edition type only
			' when a type is selected.
			If 0 < 選択中サービス種類 Then
				If fc.Is複合型サービス版_認証済み Then
					選択中サービス種類 = 77
				ElseIf fc.Is小規模多機能版_認証済み Then
					選択中サービス種類 = 73
				End If
			End If


			If 0 = mPageNo Then
				Print利用者日付別(mPageNo, PrintWidth, 選択中分類, クライアントForm.date対象年月日._My日付, 選択中サービス種類, _
				 m選択済み_介護保険サービスコードList, m付帯サービス単価List, m付帯サービス件数List, _
				 m利用者日付別_画面表示用List)
			ElseIf 1 = mPageNo Then
				'利用者毎
				Print利用者基準年月別(mPageNo, PrintWidth, 選択中分類, fc.d日付関係.和暦YM(mFirstCare_共通情報.Selected付帯サービス_基準年月日), mFirstCare_共通情報.Selected利用者Key, 選択中サービス種類, _
				 m選択済み_介護保険サービスコードList, m付帯サービス単価List, m付帯サービス件数List, _
				 m利用者日付別_画面表示用List)
			ElseIf 2 = mPageNo Then
				Print月別表示日付毎(mPageNo, PrintWidth, 選択中分類, fc.d日付関係.和暦YM(mFirstCare_共通情報.Selected付帯サービス_基準年月日), mFirstCare_共通情報.Selected利用者Key, 選択中サービス種類, _
				 m選択済み_介護保険サービスコードList, m付帯サービス単価List, m付帯サービス件数List, _
				 m月別表示_日付毎用List)
			ElseIf 3 = mPageNo Then
				Print月別表示利用者毎(mPageNo, PrintWidth, 選択中分類, fc.d日付関係.和暦YM(mFirstCare_共通情報.Selected付帯サービス_基準年月日), mFirstCare_共通情報.Selected利用者Key, 選択中サービス種類, _
				 m選択済み_介護保険サービスコードList, m付帯サービス単価List, m付帯サービス件数List, _
				 m月別表示_利用者毎_表示用List)
			End If

			PrintView.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
			Return False
	End Function

	''' <summary>
	''' Page 0 printing, 30 rows per page. A count of 1 starts a page with its header, and a count
	''' of 30 closes it after the row. The footer goes onto the last page list, which is added only
	''' if it was not closed already. With 30 rows, page 1 closes and the footer is drawn into that
	''' same queued list; with 31 rows, row 31 and the footer go on page 2.
	''' </summary>
	Private Sub Print利用者日付別(ByVal PageNo As Integer, ByVal PrintWidth As Integer, ByVal Selected分類 As String _
																 , ByVal d対象年月日 As Date _
																 , ByVal Selectedサービス種類 As Integer _
																 , ByVal mSelected付帯サービスコードList() As String _
																 , ByVal mSelected付帯サービス単価List() As Integer _
																 , ByVal mSelected付帯サービス件数List() As Integer _
																 , ByVal m利用者List() As c一覧_日常業務_日付別 _
					)

		Dim PrintDataList As New List(Of c印刷_Cell)

		m対象日数合計金額 = 0
		m対象日数合計件数 = 0

		Dim MaxCount As Integer
		MaxCount = 30

		Dim Top As Integer
		Dim Page As Integer
		Dim CountPerPage As Integer = 1
		For i As Integer = 0 To m利用者List.Length - 1
			If CountPerPage = 1 Then
				Page += 1

				Top = 0
				PrintDataList = New List(Of c印刷_Cell)
				PrintHeader(PageNo, Top, PrintDataList, PrintWidth, Selected分類 _
				   , d対象年月日 _
				   , Selectedサービス種類 _
				   , "" _
				   , "" _
				   , mSelected付帯サービスコードList _
				   , Page)
				PrintBody利用者日付別(i + 1, Top, PrintDataList, PrintWidth _
				  , m利用者List(i), mSelected付帯サービスコードList)
			ElseIf CountPerPage = MaxCount Then
				PrintBody利用者日付別(i + 1, Top, PrintDataList, PrintWidth _
				  , m利用者List(i), mSelected付帯サービスコードList)
				m印刷処理.PrintDataListOfList.Add(PrintDataList)
				CountPerPage = 0
			Else
				PrintBody利用者日付別(i + 1, Top, PrintDataList, PrintWidth _
				 , m利用者List(i), mSelected付帯サービスコードList)
			End If
			CountPerPage += 1
		Next
		If m利用者List.Length <> 0 Then
			PrintFooter利用者日付別(Top, PrintDataList, PrintWidth, m利用者List.Length, mSelected付帯サービスコードList, mSelected付帯サービス件数List)
			If CountPerPage <> 1 Then m印刷処理.PrintDataListOfList.Add(PrintDataList)
		End If
	End Sub
	''' <summary>
	''' Treats both "---" and "" as no code.
	''' </summary>
	Private Function Is付帯サービスコード存在(ByVal iCode As String) As Boolean
		If iCode = "---" Or iCode = "" Then
			Return False
		End If
		Return True
	End Function
	''' <summary>
	''' Draws the page header: print date and page number at top right; classification and the date
	''' (page 0) or user name (page 1) at left; the base month on pages 1 to 3. Below come the
	''' title, the column headings, and six service headings with their prices. RefTop ends 40 below
	''' the headings, where the rule is drawn.
	''' </summary>
	Private Sub PrintHeader(ByVal PageNo As Integer _
	  , ByRef RefTop As Integer _
	  , ByVal PrintDataList As List(Of c印刷_Cell) _
	  , ByVal PrintWidth As Integer _
	  , ByVal Selected分類 As String _
	  , ByVal d対象年月日 As Date _
	  , ByVal Selectedサービス種類 As Integer _
	  , ByVal Selected利用者名 As String _
	  , ByVal Selected基準年月 As String _
	  , ByVal mSelected付帯サービスコードList() As String _
	  , ByVal ページ番号 As Integer _
	  )
		Dim a(0) As String
		Dim my年月 As String = ""
		Dim Cel1 As c印刷_Cell
		Dim Cel2 As c印刷_Cell

		Dim PrintBackColor_Gray As Color = mBrivariaModule.mPrintBackColor_Gray
		Dim xLeft62 As Integer
		Dim Text1, Text2 As String

		Text1 = ""
		Text2 = ""
		Cel1 = New c印刷_Cell
		PrintDataList.Add(Cel1)
		With Cel1
			.NoFrame = True
			.Text1 = "印刷：" & fc.d日付関係.和暦YMD(Now)
			.FontName = "ＭＳ ゴシック"
			.Fontsize = 8
			.TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
			.TextAlignV = en.印刷セル_テキスト印刷位置.センター
			.left = PrintWidth


			.top = 0
			RefTop = .top
			.width = 0
			.height = 40

			Cel2 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
			With Cel2
				.top = .top + 10
				.Text1 = ページ番号 & "ページ"
			End With
		End With

		Cel1 = New c印刷_Cell()
		PrintDataList.Add(Cel1)
		With Cel1
			.Text1 = "分類：" & Selected分類
			.FontName = "ＭＳ ゴシック"
			.Fontsize = 9
			.NoFrame = True
			.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
			.TextAlignV = en.印刷セル_テキスト印刷位置.センター
			.left = 0
			.top = RefTop
			.width = 0
			.height = 40

			Cel2 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
			With Cel2
				If 0 = mPageNo Then
					.Text1 = fc.d日付関係.和暦YMD(d対象年月日) & "：" & fc.d日付関係.曜日_String(d対象年月日)
				ElseIf 1 = mPageNo Then
					' The Selected利用者名 argument carries a user key, which is resolved to the name
					' here.
					.Text1 = "利用者名：" & mCashManager.Get利用者情報(Selected利用者名).simei
				End If
			End With


		End With

		If 1 <= mPageNo Then
			Cel2 = Cel2.CellCopy(Cel2, PrintDataList, en.印刷セル_コピー方向.右, 1)
			With Cel2
				.left += 500
				.Text1 = Selected基準年月
			End With
		End If

		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.Fontsize = 9
			.FontBold = False
			.FontColor = Color.Black
			.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
			.left = 1110
			.width = PrintWidth - .left
			.height = 40
		End With


		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With Cel1
			.FontName = "ＭＳ ゴシック"
			.Fontsize = 13
			.FontBold = True
			.Text1 = c請求_基本.Getサービス種類名称(Selectedサービス種類, en.Getサービス種類名称_オプション.番号なし) & " 利用者付帯サービス一覧表"
			' Option居宅予防 2 prefixes the title with 介護予防.
			If Option居宅予防 = 2 Then
				.Text1 = "介護予防" & .Text1
			End If
			.TextAlignH = en.印刷セル_テキスト印刷位置.センター
			.TextAlignV = en.印刷セル_テキスト印刷位置.センター
			.NoFrame = True
			.left = 0
			.width = PrintWidth
			.height = 50


			Cel2 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
			With Cel2
				.Fontsize = 10
				.FontBold = False
				.left = .left + 1000
				If 0 = mPageNo Then
					.Text1 = "（日付別設定：全利用者）"
				ElseIf 1 = mPageNo Then
					.Text1 = "（利用者別設定：基準年月）"
				ElseIf 2 = mPageNo Then
					.Text1 = "（月別表示：日付毎）"
				ElseIf 3 = mPageNo Then
					.Text1 = "（月別表示：利用者毎）"
				End If
			End With


			Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
			With Cel1
				.BackColor = PrintBackColor_Gray
				.NoFrame = True
				.left = xLeft62
				.height = 20
				.width = PrintWidth
			End With


			Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
			With Cel1
				.top += 30
				.left += 50
				.Fontsize = 10
				.FontBold = False
				.BackColor = Color.White
				If 0 = mPageNo Or 3 = mPageNo Then
					.Text1 = "利用者氏名"
				ElseIf 1 = mPageNo Or 2 = mPageNo Then
					.Text1 = "月日"
				End If
				.width = 240
				.height = 40
			End With

			If 0 = mPageNo Or 1 = mPageNo Then
				Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
				With Cel1
					.Text1 = "開始-終了"
				End With

				Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
				With Cel1
					.Text1 = "介護保険サービス名称"
					.width = 450
				End With
				Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
				With Cel1
					.Text1 = "種類数"
					.width = 150
				End With
				Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
				With Cel1
					.Text1 = "金額"
					.width = 150
				End With
			ElseIf 2 = mPageNo Or 3 = mPageNo Then
				Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
				With Cel1
					If 2 = mPageNo Then
						.Text1 = "利用者数"
					ElseIf 3 = mPageNo Then
						.Text1 = "利用回数"
					End If
					.width = 200
				End With
				Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
				With Cel1
					.Text1 = "件数※"
				End With
				Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
				With Cel1
					.Text1 = "種類数"
					.width = 220
				End With
				Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
				With Cel1
					.Text1 = "金額"
					.width = 150
				End With
			End If


			Dim i As Integer = 0
			Do While i <= 5
				Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
				With Cel1
					.NoFrame = True
					If Is付帯サービスコード存在(mSelected付帯サービスコードList(i)) Then
						' Names longer than six characters are broken into six-character lines.
						' The array is made three elements long, and elements 1 and 2 are printed
						' in a smaller font.
						If Not mCashManager.Get保険外サービス情報(mSelected付帯サービスコードList(i)).課金名称 Is Nothing _
						AndAlso mCashManager.Get保険外サービス情報(mSelected付帯サービスコードList(i)).課金名称.Length > 6 Then
							a = m印刷処理.MakeSentence(mCashManager.Get保険外サービス情報(mSelected付帯サービスコードList(i)).課金名称, 6, vbCrLf, False)
							ReDim Preserve a(2)
							.Fontsize = 8
							.Text1 = a(1)
							.Text2 = a(2)
						Else
							.Fontsize = 10
							.Text1 = mCashManager.Get保険外サービス情報(mSelected付帯サービスコードList(i)).課金名称
						End If
					End If
					.width = 250
					.TextAlignH = en.印刷セル_テキスト印刷位置.センター
				End With

				If Is付帯サービスコード存在(mSelected付帯サービスコードList(i)) Then
					Cel2 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
					With Cel2
						.Text1 = "(\" & Format(mCashManager.Get保険外サービス情報(mSelected付帯サービスコードList(i)).金額, "#,##0") & ")"
					End With
				End If
				i += 1
			Loop
			RefTop = Cel1.top + Cel1.height + 40
			Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
			With Cel1
				.left = 0
				.AttrLine = True
				.top = RefTop
				.width = PrintWidth
				.height = 0
			End With
		End With
	End Sub

	''' <summary>
	''' One row of page 0: serial number, user name, time span or "（宿泊）", service name cut to 26
	''' half-width characters, kind count, the sum of all slot prices, and the six column cells. A
	''' column cell reads 該当, plus the copy count when it is above one. The row also adds to the
	''' page-0 totals that the footer prints.
	''' </summary>
	Private Sub PrintBody利用者日付別(ByVal 通しNo As Integer, ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer _
	  , ByVal i利用者データ As c一覧_日常業務_日付別 _
	  , ByVal mSelected付帯サービスコードList() As String _
	  )
		Dim Cel1 As c印刷_Cell
		Dim Cel2 As c印刷_Cell

		Cel1 = New c印刷_Cell
		PrintDataList.Add(Cel1)
		With Cel1
			.top = RefTop
			.AttrLine = False
			.NoFrame = True
			.height = 45
			.width = 80
			.TextAlignH = en.印刷セル_テキスト印刷位置.センター
			.Text1 = CStr(通しNo)
		End With
		RefTop = Cel1.top + Cel1.height
		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
			.Text1 = i利用者データ.cr.simei
			.width = 250
		End With

		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			' A content field containing 宿泊 prints as an overnight stay instead of a time.
			If InStr(i利用者データ.訪問介護_介護内容区分, "宿泊") > 0 Then
				.Text1 = "（宿泊）"
				.TextAlignH = en.印刷セル_テキスト印刷位置.センター
			Else
				.Text1 = サービス日付String(i利用者データ)
			End If
			.width = 240
		End With
		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
			.Text1 = fc.s文字関係.Mid_半角文字数指定(i利用者データ.サービス名称, 26, True)
			.width = 450
		End With

		Dim c As Integer = 0
		Dim total As Integer = 0
		' total sums the price of every filled slot, including codes without a column.
		For Each 付帯サービスコード As String In i利用者データ.付帯_サービスコードList
			If 付帯サービスコード <> "---" Then
				c += 1
				total += mCashManager.Get保険外サービス情報(付帯サービスコード).金額
			End If
		Next
		m対象日数合計金額 += total
		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			If c <> 0 Then
				.Text1 = Get付帯サービス種類数(i利用者データ.付帯_サービスコードList) & " 種"
			End If
			.width = 90
		End With
		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
			.width = 170
		End With

		Cel2 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
		With Cel2
			.width = 140
			If total <> 0 Then
				.Text1 = "\" & fc.s文字関係.To文字列_半角文字数桁固定(Format(total, "#,##0"), 6)
			End If
		End With


		Dim i As Integer = 0
		Do While i <= 5
			Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
			Dim b該当あり As Boolean = False
			With Cel1
				.NoFrame = True

				Dim 行回数 As Integer = 0
				For Each 付帯サービスコード As String In i利用者データ.付帯_サービスコードList
					If 付帯サービスコード <> "---" Then
						If 付帯サービスコード = mSelected付帯サービスコードList(i) Then
							b該当あり = True
							行回数 = Get付帯サービス個数(付帯サービスコード, i利用者データ.付帯_サービスコードList)
						End If
					End If
				Next

				If b該当あり Then
					.Text1 = "該当"
					If 行回数 > 1 Then
						.Text1 &= String.Format("({0})", 行回数)
					End If
				Else
					.Text1 = ""
				End If
				.width = 250
				.TextAlignH = en.印刷セル_テキスト印刷位置.センター
			End With
			i += 1
		Loop

		Dim 行件数 As Integer = 0

		For Each 付帯サービスコード As String In i利用者データ.付帯_サービスコードList
			If 付帯サービスコード <> "---" Then

				行件数 += 1
			End If
		Next
		m対象日数合計件数 += 行件数

		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With Cel1
			.left = 0
			.AttrLine = True
			.width = PrintWidth
			.height = 0
		End With
	End Sub
	''' <summary>
	''' Footer for page 0: the row count labelled as users, and the overall count and amount from
	''' the row totals. Per column it shows the count and price × count from show合計_金額と件数's arrays.
	''' </summary>
	Private Sub PrintFooter利用者日付別(ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer, ByVal 利用者数 As Integer, ByVal mSelected付帯サービスコードList() As String, ByVal mSelected付帯サービス件数List() As Integer)
		Dim Cel1 As c印刷_Cell
		Dim Cel2 As c印刷_Cell

		Cel1 = New c印刷_Cell
		PrintDataList.Add(Cel1)
		With Cel1
			.AttrLine = True
			.top = RefTop
			.width = PrintWidth
			.height = 0
		End With

		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
		With Cel1
			.top += 4
		End With
		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With Cel1
			.AttrLine = False
			.NoFrame = True
			.left = 160
			.height = 45


			.width = 80
			.FontBold = True
			.TextAlignH = en.印刷セル_テキスト印刷位置.センター
			.Text1 = "利用者数：" & 利用者数 & "名"
		End With


		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.left = 800
			.Text1 = "合計："
		End With
		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.left = 1150
			.Text1 = m対象日数合計件数 & " 件"
		End With
		Cel2 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With Cel2
			.Text1 = "計 \ " & Format(m対象日数合計金額, "###,##0")
		End With

		Dim i As Integer = 0
		Do While i <= 5
			Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)

			Dim 小計 As Integer = 0
			If Is付帯サービスコード存在(mSelected付帯サービスコードList(i)) Then
				小計 = mCashManager.Get保険外サービス情報(mSelected付帯サービスコードList(i)).金額 * mSelected付帯サービス件数List(i)
			End If
			With Cel1
				If 0 = i Then
					.left = 1300
				End If

				If Is付帯サービスコード存在(mSelected付帯サービスコードList(i)) And mSelected付帯サービス件数List(i) <> 0 Then
					.Text1 = mSelected付帯サービス件数List(i) & "件"
				End If
				.width = 250
			End With
			Cel2 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
			With Cel2
				If Is付帯サービスコード存在(mSelected付帯サービスコードList(i)) Then
					.Text1 = "計 \" & Format(小計, "###,##0")
				End If
			End With
			i += 1
		Loop
	End Sub

	''' <summary>
	''' Page 1 printing, with the same 30-row paging as page 0, the user and base month in the
	''' header, and rows keyed by date.
	''' </summary>
	Private Sub Print利用者基準年月別(ByVal PageNo As Integer, ByVal PrintWidth As Integer _
																 , ByVal Selected分類 As String _
																 , ByVal d基準年月 As String _
																, ByVal selected利用者 As String _
																 , ByVal Selectedサービス種類 As Integer _
																 , ByVal mSelected付帯サービスコードList() As String _
																 , ByVal mSelected付帯サービス単価List() As Integer _
																 , ByVal mSelected付帯サービス件数List() As Integer _
																 , ByVal m利用者List() As c一覧_日常業務_日付別 _
					)

		Dim PrintDataList As New List(Of c印刷_Cell)

		m対象月合計金額 = 0
		m対象月合計件数 = 0

		Dim MaxCount As Integer
		MaxCount = 30

		Dim Top As Integer
		Dim Page As Integer
		Dim CountPerPage As Integer = 1
		For i As Integer = 0 To m利用者List.Length - 1
			If CountPerPage = 1 Then
				Page += 1

				Top = 0
				PrintDataList = New List(Of c印刷_Cell)
				PrintHeader(PageNo, Top, PrintDataList, PrintWidth, Selected分類 _
				   , Nothing _
				   , Selectedサービス種類 _
				   , selected利用者 _
				   , d基準年月 _
				   , mSelected付帯サービスコードList _
				   , Page)
				PrintBody利用者基準年月別(i + 1, Top, PrintDataList, PrintWidth _
				  , m利用者List(i), mSelected付帯サービスコードList)
			ElseIf CountPerPage = MaxCount Then
				PrintBody利用者基準年月別(i + 1, Top, PrintDataList, PrintWidth _
				  , m利用者List(i), mSelected付帯サービスコードList)
				m印刷処理.PrintDataListOfList.Add(PrintDataList)
				CountPerPage = 0
			Else
				PrintBody利用者基準年月別(i + 1, Top, PrintDataList, PrintWidth _
				 , m利用者List(i), mSelected付帯サービスコードList)
			End If
			CountPerPage += 1
		Next
		If m利用者List.Length <> 0 Then
			PrintFooter利用者基準年月別(Top, PrintDataList, PrintWidth, m利用者List.Length, mSelected付帯サービスコードList, mSelected付帯サービス件数List)
			If CountPerPage <> 1 Then m印刷処理.PrintDataListOfList.Add(PrintDataList)
		End If
	End Sub

	''' <summary>
	''' One row of page 1: the date with its weekday initial takes the place of the serial and name,
	''' followed by the same cells and totals as a page-0 row.
	''' </summary>
	Private Sub PrintBody利用者基準年月別(ByVal 通しNo As Integer, ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer _
	  , ByVal i利用者データ As c一覧_日常業務_日付別 _
	  , ByVal mSelected付帯サービスコードList() As String _
	  )
		Dim Cel1 As c印刷_Cell
		Dim Cel2 As c印刷_Cell

		Cel1 = New c印刷_Cell
		PrintDataList.Add(Cel1)
		With Cel1
			.top = RefTop
			.AttrLine = False
			.NoFrame = True
			.height = 45
			.width = 250
			.left = 80
			.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
			.Text1 = fc.d日付関係.和暦MD(i利用者データ.サービス日) & "(" & Mid(fc.d日付関係.曜日_String(i利用者データ.サービス日), 1, 1) & ")"
		End With
		RefTop = Cel1.top + Cel1.height


		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			If InStr(i利用者データ.訪問介護_介護内容区分, "宿泊") > 0 Then
				.Text1 = "（宿泊）"
				.TextAlignH = en.印刷セル_テキスト印刷位置.センター
			Else
				.Text1 = サービス日付String(i利用者データ)
			End If
			.width = 240
		End With
		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
			.Text1 = fc.s文字関係.Mid_半角文字数指定(i利用者データ.サービス名称, 26, True)
			.width = 450
		End With

		Dim c As Integer = 0
		Dim total As Integer = 0
		For Each 付帯サービスコード As String In i利用者データ.付帯_サービスコードList
			If 付帯サービスコード <> "---" Then
				c += 1
				total += mCashManager.Get保険外サービス情報(付帯サービスコード).金額

			End If
		Next
		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			If c <> 0 Then
				.Text1 = Get付帯サービス種類数(i利用者データ.付帯_サービスコードList) & " 種"
			End If
			.width = 90
		End With
		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
			.width = 170
		End With

		Cel2 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
		With Cel2
			.width = 140
			If total <> 0 Then
				.Text1 = "\" & fc.s文字関係.To文字列_半角文字数桁固定(Format(total, "#,##0"), 6)
			End If
		End With
		m対象月合計金額 += total


		Dim i As Integer = 0
		Do While i <= 5
			Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
			Dim b該当あり As Boolean = False
			With Cel1
				.NoFrame = True

				Dim 行回数 As Integer = 0
				For Each 付帯サービスコード As String In i利用者データ.付帯_サービスコードList
					If 付帯サービスコード <> "---" Then
						If 付帯サービスコード = mSelected付帯サービスコードList(i) Then
							b該当あり = True
							行回数 = Get付帯サービス個数(付帯サービスコード, i利用者データ.付帯_サービスコードList)
						End If
					End If
				Next
				If b該当あり Then
					.Text1 = "該当"
					If 行回数 > 1 Then
						.Text1 &= String.Format("({0})", 行回数)
					End If
				Else
					.Text1 = ""
				End If
				.width = 250
				.TextAlignH = en.印刷セル_テキスト印刷位置.センター
			End With
			i += 1
		Loop

		Dim 行件数 As Integer = 0
		For Each 付帯サービスコード As String In i利用者データ.付帯_サービスコードList
			If 付帯サービスコード <> "---" Then
				行件数 += 1
			End If
		Next
		m対象月合計件数 += 行件数

		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With Cel1
			.left = 0
			.AttrLine = True
			.width = PrintWidth
			.height = 0
		End With

	End Sub
	''' <summary>
	''' Footer for page 1; the count passed is the number of printed records, labelled as
	''' care-service records.
	''' </summary>
	Private Sub PrintFooter利用者基準年月別(ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer, ByVal サービス件数 As Integer, ByVal mSelected付帯サービスコードList() As String, ByVal mSelected付帯サービス件数List() As Integer)
		Dim Cel1 As c印刷_Cell
		Dim Cel2 As c印刷_Cell

		Cel1 = New c印刷_Cell
		PrintDataList.Add(Cel1)
		With Cel1
			.AttrLine = True
			.top = RefTop
			.width = PrintWidth
			.height = 0
		End With

		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
		With Cel1
			.top += 4
		End With
		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With Cel1
			.AttrLine = False
			.NoFrame = True
			.left = 160
			.height = 45


			.width = 80
			.FontBold = True
			.TextAlignH = en.印刷セル_テキスト印刷位置.センター
			.Text1 = "介護保険サービス件数：" & サービス件数 & "件"
		End With


		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.left = 800
			.Text1 = "合計："
		End With
		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.left = 1150
			.Text1 = m対象月合計件数 & " 件"
		End With
		Cel2 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With Cel2
			.Text1 = "計 \ " & Format(m対象月合計金額, "###,##0")
		End With

		Dim i As Integer = 0
		Do While i <= 5
			Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)

			Dim 小計 As Integer = 0
			If mSelected付帯サービスコードList(i) <> "---" Then
				小計 = mCashManager.Get保険外サービス情報(mSelected付帯サービスコードList(i)).金額 * mSelected付帯サービス件数List(i)
			End If
			With Cel1
				If 0 = i Then
					.left = 1300
				End If

				If mSelected付帯サービスコードList(i) <> "---" And mSelected付帯サービス件数List(i) <> 0 Then
					.Text1 = mSelected付帯サービス件数List(i) & "件"
				End If
				.width = 250
			End With
			Cel2 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
			With Cel2
				If Is付帯サービスコード存在(mSelected付帯サービスコードList(i)) Then
					.Text1 = "計 \" & Format(小計, "###,##0")
				End If
			End With
			i += 1
		Loop
	End Sub

	''' <summary>
	''' Page 2 printing puts every day bucket into a single page list under one header; there are at
	''' most 32 buckets.
	''' </summary>
	Private Sub Print月別表示日付毎(ByVal PageNo As Integer, ByVal PrintWidth As Integer _
																 , ByVal Selected分類 As String _
																, ByVal d基準年月 As String _
																, ByVal selected利用者 As String _
																 , ByVal Selectedサービス種類 As Integer _
																 , ByVal mSelected付帯サービスコードList() As String _
																 , ByVal mSelected付帯サービス単価List() As Integer _
																 , ByVal mSelected付帯サービス件数List() As Integer _
																 , ByVal m日付List() As c一覧_日常業務_月別表示_日付毎用 _
					)

		Dim PrintDataList As New List(Of c印刷_Cell)

		m月別表示日付毎_合計利用者数 = 0
		m月別表示日付毎_合計件数 = 0
		m月別表示日付毎_合計金額 = 0

		Dim MaxCount As Integer
		MaxCount = 30

		Dim Top As Integer
		Dim Page As Integer
		Dim CountPerPage As Integer = 1
		For i As Integer = 0 To m日付List.Length - 1
			If CountPerPage = 1 Then
				Page += 1

				Top = 0
				PrintDataList = New List(Of c印刷_Cell)
				PrintHeader(PageNo, Top, PrintDataList, PrintWidth, Selected分類 _
				   , Nothing _
				   , Selectedサービス種類 _
				   , selected利用者 _
				   , d基準年月 _
				   , mSelected付帯サービスコードList _
				   , Page)
				PrintBody月別表示日付毎(i + 1, Top, PrintDataList, PrintWidth _
					  , m日付List(i), mSelected付帯サービスコードList)
			Else
				PrintBody月別表示日付毎(i + 1, Top, PrintDataList, PrintWidth _
				  , m日付List(i), mSelected付帯サービスコードList)

			End If
			CountPerPage += 1
		Next
		If m日付List.Length <> 0 Then
			PrintFooter月別表示日付毎(Top, PrintDataList, PrintWidth, m日付List.Length, mSelected付帯サービスコードList, mSelected付帯サービス件数List)
			m印刷処理.PrintDataListOfList.Add(PrintDataList)
		End If
	End Sub

	''' <summary>
	''' One day of page 2: date and weekday, distinct users, total count and amount from
	''' Calc日付単位の合計, and the number of distinct codes. Each selected column then shows its count or
	''' "---".
	''' </summary>
	Private Sub PrintBody月別表示日付毎(ByVal 通しNo As Integer, ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer _
	  , ByVal i日付毎データ As c一覧_日常業務_月別表示_日付毎用 _
	  , ByVal mSelected付帯サービスコードList() As String _
	  )
		Dim Cel1 As c印刷_Cell

		Cel1 = New c印刷_Cell
		PrintDataList.Add(Cel1)
		With Cel1
			.AttrLine = True
			.top = RefTop
			.width = PrintWidth
			.height = 0
		End With
		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With Cel1
			.AttrLine = False
			.NoFrame = True
			.height = 45
			.width = 270
			.left = 80
			.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
			.Text1 = fc.d日付関係.和暦MD(i日付毎データ.サービス年月日) & "(" & Mid(fc.d日付関係.曜日_String(i日付毎データ.サービス年月日), 1, 1) & ")"
		End With
		RefTop = Cel1.top + Cel1.height

		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.Text1 = fc.s文字関係.To文字列_半角文字数桁固定(CStr(i日付毎データ.利用者リスト.Count), 2) & " 名"
			.width = 200
		End With
		m月別表示日付毎_合計利用者数 += i日付毎データ.利用者リスト.Count

		Dim cnt As Integer = 0
		Dim kin As Integer = 0
		i日付毎データ.Calc日付単位の合計(cnt, kin)

		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.Text1 = fc.s文字関係.To文字列_半角文字数桁固定(CStr(cnt), 2) & " 件"
			.width = 200
		End With
		m月別表示日付毎_合計件数 += cnt
		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.Text1 = fc.s文字関係.To文字列_半角文字数桁固定(CStr(i日付毎データ.付帯サービスリスト.Count), 2) & " 種"
			.width = 200
		End With
		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.Text1 = "\" & fc.s文字関係.To文字列_半角文字数桁固定(Format(kin, "#,##0"), 6)
			.width = 200
		End With
		m月別表示日付毎_合計金額 += kin
		' i ends at the code's position, or at the list length when the code is absent. In that
		' case the count stays 0 and "---" is printed.
		For Each 付帯サービス As String In mSelected付帯サービスコードList
			Dim i As Integer = 0
			Dim a As Integer = 0
			For Each 日付毎上の付帯サービス As String In i日付毎データ.付帯サービスリスト
				If 付帯サービス = 日付毎上の付帯サービス Then
					Exit For
				End If
				i += 1
			Next
			If i <= i日付毎データ.付帯サービス件数.Count - 1 Then
				a = i日付毎データ.付帯サービス件数(i)
			End If

			Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
			With Cel1
				If a <> 0 Then
					.Text1 = fc.s文字関係.To文字列_半角文字数桁固定(CStr(a), 3) & " 件"
				Else
					.Text1 = "---"
				End If
				.width = 250
			End With
		Next
	End Sub
	''' <summary>
	''' Footer for page 2, with totals on the upper line and per-day averages, truncated with Int,
	''' on the lower. 45 users over 15 day rows average 3. The divisor is the number of day rows,
	''' which is never 0 because the footer is drawn only when rows exist.
	''' </summary>
	Private Sub PrintFooter月別表示日付毎(ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer, ByVal サービス件数 As Integer, ByVal mSelected付帯サービスコードList() As String, ByVal mSelected付帯サービス件数List() As Integer)
		Dim Cel1 As c印刷_Cell
		Dim Cel2 As c印刷_Cell

		Cel1 = New c印刷_Cell
		PrintDataList.Add(Cel1)
		With Cel1
			.AttrLine = True
			.top = RefTop
			.width = PrintWidth
			.height = 0
		End With

		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
		With Cel1
			.top += 4
		End With
		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With Cel1
			.AttrLine = False
			.NoFrame = True
			.left = 80
			.height = 45


			.width = 175
			.FontBold = True
			.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
			.Text1 = "上段：延べ"
		End With

		Cel2 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With Cel2
			.Text1 = "下段：平均"
		End With

		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
			.left = 265
			.Text1 = Format(m月別表示日付毎_合計利用者数, "##,##0") & " 名"
		End With
		Cel2 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With Cel2
			.Text1 = Int(m月別表示日付毎_合計利用者数 / サービス件数) & " 名"
		End With

		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.left = 465
			.Text1 = Format(m月別表示日付毎_合計件数, "##,##0") & " 件"
		End With
		Cel2 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With Cel2
			.Text1 = Int(m月別表示日付毎_合計件数 / サービス件数) & " 件"
		End With
		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.left = 875
			.Text1 = "\ " & Format(m月別表示日付毎_合計金額, "#,####,##0")
		End With
		Cel2 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With Cel2
			.Text1 = "\ " & Format(Int(m月別表示日付毎_合計金額 / サービス件数), "#,####,##0")
		End With

		Cel2 = Cel2.CellCopy(Cel2, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
		With Cel2
			.TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
			.Text1 = "※介護保険サービス件数"
			.left = 0
			.width = PrintWidth
			.top += 40
		End With

		Dim i As Integer = 0
		Do While i <= 5
			Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)

			With Cel1
				.TextAlignH = en.印刷セル_テキスト印刷位置.センター
				If 0 = i Then
					.left = 1060
				End If
				If Is付帯サービスコード存在(mSelected付帯サービスコードList(i)) Then
					.Text1 = "計 " & mSelected付帯サービス件数List(i) & "件"
				End If
				.width = 250
			End With

			Dim 小計 As Integer = 0
			If Is付帯サービスコード存在(mSelected付帯サービスコードList(i)) Then
				小計 = mCashManager.Get保険外サービス情報(mSelected付帯サービスコードList(i)).金額 * mSelected付帯サービス件数List(i)
			End If
			Cel2 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
			With Cel2
				If Is付帯サービスコード存在(mSelected付帯サービスコードList(i)) Then
					.Text1 = "計 \" & Format(小計, "###,##0")
				End If
			End With
			i += 1
		Loop
	End Sub

	''' <summary>
	''' Page 3 printing, with the same 30-row paging as pages 0 and 1.
	''' </summary>
	Private Sub Print月別表示利用者毎(ByVal PageNo As Integer, ByVal PrintWidth As Integer _
																 , ByVal Selected分類 As String _
																, ByVal d基準年月 As String _
																, ByVal selected利用者 As String _
																, ByVal Selectedサービス種類 As Integer _
																 , ByVal mSelected付帯サービスコードList() As String _
																 , ByVal mSelected付帯サービス単価List() As Integer _
																 , ByVal mSelected付帯サービス件数List() As Integer _
																 , ByVal m利用者List() As c一覧_日常業務_月別表示_利用者毎用 _
					)

		Dim PrintDataList As New List(Of c印刷_Cell)

		m月別表示利用者毎_合計利用回数 = 0
		m月別表示利用者毎_合計件数 = 0
		m月別表示利用者毎_合計金額 = 0

		Dim MaxCount As Integer
		MaxCount = 30

		Dim Top As Integer
		Dim Page As Integer
		Dim CountPerPage As Integer = 1
		For i As Integer = 0 To m利用者List.Length - 1
			If CountPerPage = 1 Then
				Page += 1

				Top = 0
				PrintDataList = New List(Of c印刷_Cell)
				PrintHeader(PageNo, Top, PrintDataList, PrintWidth, Selected分類 _
				   , Nothing _
				   , Selectedサービス種類 _
				   , selected利用者 _
				   , d基準年月 _
				   , mSelected付帯サービスコードList _
				   , Page)
				PrintBody月別表示利用者毎(i + 1, Top, PrintDataList, PrintWidth _
					  , m利用者List(i), mSelected付帯サービスコードList)
			ElseIf CountPerPage = MaxCount Then
				PrintBody月別表示利用者毎(i + 1, Top, PrintDataList, PrintWidth _
				  , m利用者List(i), mSelected付帯サービスコードList)
				m印刷処理.PrintDataListOfList.Add(PrintDataList)
				CountPerPage = 0
			Else
				PrintBody月別表示利用者毎(i + 1, Top, PrintDataList, PrintWidth _
				  , m利用者List(i), mSelected付帯サービスコードList)

			End If
			CountPerPage += 1
		Next
		If m利用者List.Length <> 0 Then
			PrintFooter月別表示利用者毎(Top, PrintDataList, PrintWidth, m利用者List.Length, mSelected付帯サービスコードList, mSelected付帯サービス件数List)
			If CountPerPage <> 1 Then m印刷処理.PrintDataListOfList.Add(PrintDataList)
		End If
	End Sub

	''' <summary>
	''' One user of page 3: serial, name, number of records, total count and amount from
	''' Calc利用者単位の合計, and the number of distinct codes. Each column then shows its count or "---".
	''' </summary>
	Private Sub PrintBody月別表示利用者毎(ByVal 通しNo As Integer, ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer _
	  , ByVal i利用者毎データ As c一覧_日常業務_月別表示_利用者毎用 _
	  , ByVal mSelected付帯サービスコードList() As String _
	  )
		Dim Cel1 As c印刷_Cell

		Cel1 = New c印刷_Cell
		PrintDataList.Add(Cel1)
		With Cel1
			.top = RefTop
			.AttrLine = False
			.NoFrame = True
			.height = 45
			.width = 80
			.TextAlignH = en.印刷セル_テキスト印刷位置.センター
			.Text1 = CStr(通しNo)
		End With
		RefTop = Cel1.top + Cel1.height
		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
			.Text1 = i利用者毎データ.cr.simei
			.width = 270
		End With

		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.Text1 = fc.s文字関係.To文字列_半角文字数桁固定(CStr(i利用者毎データ.利用回数), 2) & " 件"
			.width = 200
		End With
		m月別表示利用者毎_合計利用回数 += i利用者毎データ.利用回数

		Dim cnt As Integer = 0
		Dim kin As Integer = 0
		i利用者毎データ.Calc利用者単位の合計(cnt, kin)

		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.Text1 = fc.s文字関係.To文字列_半角文字数桁固定(CStr(cnt), 2) & " 件"
			.width = 200
		End With
		m月別表示利用者毎_合計件数 += cnt
		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.Text1 = fc.s文字関係.To文字列_半角文字数桁固定(CStr(i利用者毎データ.付帯サービスリスト.Count), 2) & " 種"
			.width = 200
		End With
		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.Text1 = "\" & fc.s文字関係.To文字列_半角文字数桁固定(Format(kin, "#,##0"), 6)
			.width = 200
		End With
		m月別表示利用者毎_合計金額 += kin

		For Each 付帯サービス As String In mSelected付帯サービスコードList
			Dim i As Integer = 0
			Dim a As Integer = 0
			For Each 日付毎上の付帯サービス As String In i利用者毎データ.付帯サービスリスト
				If 付帯サービス = 日付毎上の付帯サービス Then
					Exit For
				End If
				i += 1
			Next
			If i <= i利用者毎データ.付帯サービス件数.Count - 1 Then
				a = i利用者毎データ.付帯サービス件数(i)
			End If

			Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
			With Cel1
				If a <> 0 Then
					.Text1 = fc.s文字関係.To文字列_半角文字数桁固定(CStr(a), 3) & " 件"
				Else
					.Text1 = "---"
				End If
				.width = 250
			End With
		Next
		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With Cel1
			.left = 0
			.AttrLine = True
			.width = PrintWidth
			.height = 0
		End With
	End Sub
	''' <summary>
	''' Footer for page 3, with averages per printed user row, truncated with Int.
	''' </summary>
	Private Sub PrintFooter月別表示利用者毎(ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer, ByVal サービス件数 As Integer, ByVal mSelected付帯サービスコードList() As String, ByVal mSelected付帯サービス件数List() As Integer)
		Dim Cel1 As c印刷_Cell
		Dim Cel2 As c印刷_Cell

		Cel1 = New c印刷_Cell
		PrintDataList.Add(Cel1)
		With Cel1
			.AttrLine = True
			.top = RefTop
			.width = PrintWidth
			.height = 0
		End With

		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
		With Cel1
			.top += 4
		End With
		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With Cel1
			.AttrLine = False
			.NoFrame = True
			.left = 80
			.height = 45


			.width = 175
			.FontBold = True
			.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
			.Text1 = "上段：延べ"
		End With

		Cel2 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With Cel2
			.Text1 = "下段：平均"
		End With

		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
			.left = 265
			.Text1 = Format(m月別表示利用者毎_合計利用回数, "##,##0") & " 回"
		End With
		Cel2 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With Cel2
			.Text1 = Int(m月別表示利用者毎_合計利用回数 / サービス件数) & " 回"
		End With

		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.left = 465
			.Text1 = Format(m月別表示利用者毎_合計件数, "##,##0") & " 件"
		End With
		Cel2 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With Cel2
			.Text1 = Int(m月別表示利用者毎_合計件数 / サービス件数) & " 件"
		End With
		Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With Cel1
			.left = 875
			.Text1 = "\ " & Format(m月別表示利用者毎_合計金額, "#,####,##0")
		End With
		Cel2 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With Cel2
			.Text1 = "\ " & Format(Int(m月別表示利用者毎_合計金額 / サービス件数), "#,####,##0")
		End With

		Cel2 = Cel2.CellCopy(Cel2, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
		With Cel2
			.TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
			.Text1 = "※介護保険サービス件数"
			.left = 0
			.width = PrintWidth
			.top += 40
		End With

		Dim i As Integer = 0
		Do While i <= 5
			Cel1 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.右, 1)

			With Cel1
				.TextAlignH = en.印刷セル_テキスト印刷位置.センター
				If 0 = i Then
					.left = 1060
				End If
				If Is付帯サービスコード存在(mSelected付帯サービスコードList(i)) Then
					.Text1 = "計 " & mSelected付帯サービス件数List(i) & "件"
				End If
				.width = 250
			End With

			Dim 小計 As Integer = 0
			If Is付帯サービスコード存在(mSelected付帯サービスコードList(i)) Then
				小計 = mCashManager.Get保険外サービス情報(mSelected付帯サービスコードList(i)).金額 * mSelected付帯サービス件数List(i)
			End If
			Cel2 = Cel1.CellCopy(Cel1, PrintDataList, en.印刷セル_コピー方向.下, 1)
			With Cel2
				If Is付帯サービスコード存在(mSelected付帯サービスコードList(i)) Then
					.Text1 = "計 \" & Format(小計, "###,##0")
				End If
			End With
			i += 1
		Loop
	End Sub

	''' <summary>
	''' Time text for a printed row. Records for which Is福祉用具 holds, with type 17 or 67, show a day
	''' range. 通院乗降 records of type 11 or 61 show only the start time. Others show the start and end
	''' times.
	''' </summary>
	Private Function サービス日付String(ByVal d As c一覧_日常業務_日付別) As String
		If d.Is福祉用具 And (Mid(d.サービスコード6桁, 1, 2) = "17" Or Mid(d.サービスコード6桁, 1, 2) = "67") Then
			Return fc.d日付関係.日付D(d.開始時間) & "日 ― " & fc.d日付関係.日付D(d.終了時間) & "日"
		ElseIf d.Is通院乗降 And (Mid(d.サービスコード6桁, 1, 2) = "11" Or Mid(d.サービスコード6桁, 1, 2) = "61") Then
			Return fc.d日付関係.時間HM(d.開始時間)
		Else
			Return fc.d日付関係.時間HM(d.開始時間) & "―" & fc.d日付関係.時間HM(d.終了時間)
		End If
	End Function

	''' <summary>
	''' Counts the entries equal to iCode.
	''' </summary>
	Public Function Get付帯サービス個数(ByVal iCode As String, ByVal iList() As String) As Integer
		Dim ret As Integer = 0
		For Each コード As String In iList
			If iCode = コード Then
				ret += 1
			End If
		Next
		Return ret
	End Function
	''' <summary>
	''' Counts distinct codes other than "---"; A, A, B, "---" gives 2.
	''' </summary>
	Public Function Get付帯サービス種類数(ByVal iList() As String) As Integer
		Dim rets As New List(Of String)
		For Each コード As String In iList
			If コード <> "---" Then
				Dim c As Integer = 0
				For Each ret1 As String In rets
					If コード = ret1 Then
						c += 1
					End If
				Next

				If c = 0 Then
					rets.Add(コード)
				End If
			End If
		Next
		Return rets.Count
	End Function
#End Region

	''' <summary>
	''' One care record with up to nine extra-service codes in 付帯_サービスコードList; "---" marks an empty
	''' slot, and 更新キー ties the record to its stored row.
	''' </summary>
	Public Class c一覧_日常業務_日付別
		Public FK_利用者 As String
		Public cr As cCashRiyosya
		Public 保険証情報 As cCashHokensyo
		Public サービス日 As Date
		Public 開始時間 As Date
		Public 終了時間 As Date
		Public サービスコード6桁 As String
		Public サービス名称 As String
		Public 訪問介護_介護内容区分 As String
		Public 付帯_サービスコードList() As String
		Public サービス種類数 As Integer
		Public 更新キー As String
		Public 小規模多機能サービス種別 As en.小規模多機能サービス種別

		Public ReadOnly Property Is福祉用具() As Boolean
			Get
				' True when the six-digit code starts with 17 or 67; the 1 or 0 converts to
				' Boolean.
				Return If("17" = Mid(サービスコード6桁, 1, 2) OrElse "67" = Mid(サービスコード6桁, 1, 2), 1, 0)
			End Get
		End Property
		Public ReadOnly Property Is通院乗降() As Boolean
			Get
				' True when the content field starts with "2".
				Return "2" = Mid(訪問介護_介護内容区分, 1, 1)
			End Get
		End Property
	End Class
	''' <summary>
	''' Monthly aggregate for one user: the number of records and a parallel pair of lists holding
	''' codes and their counts.
	''' </summary>
	Public Class c一覧_日常業務_月別表示_利用者毎用
		Public FK_利用者 As String
		Public cr As cCashRiyosya
		Public 被保番号 As String
		Public サービス年月_1日 As Date
		Public 利用回数 As Integer
		Public 付帯サービスリスト As List(Of String)
		Public 付帯サービス件数 As List(Of Integer)
		Public 更新キー As String

		''' <summary>
		''' Adds one record to the list. An existing user's entry gains one use and its code counts
		''' are updated; otherwise a new entry is made. Records with A, A and with A, B give 利用回数 2,
		''' codes A, B and counts 3, 1. Users unknown to the cache are not added.
		''' </summary>
		Public Shared Sub Add利用者(ByRef io月別表示_利用者毎用リスト As List(Of c一覧_日常業務_月別表示_利用者毎用), ByVal iサービス年月日 As Date _
		 , ByVal iFK_利用者 As String _
		 , ByVal i付帯サービスコードList() As String _
		 , ByVal i更新キー As String _
		 )
			For Each 一覧 As c一覧_日常業務_月別表示_利用者毎用 In io月別表示_利用者毎用リスト
				' The match is made on the cached user's key.
				If 一覧.cr.PK_Key = iFK_利用者 Then
					一覧.利用回数 += 1

					Dim i As Integer = 0
					Dim b As Boolean
					For i = 0 To i付帯サービスコードList.Length - 1
						If "---" = i付帯サービスコードList(i) Then
							Continue For
						End If

						b = False
						For j As Integer = 0 To 一覧.付帯サービスリスト.Count - 1
							If "---" = 一覧.付帯サービスリスト(j) Then
								Continue For
							End If
							If i付帯サービスコードList(i) = 一覧.付帯サービスリスト(j) Then
								一覧.付帯サービス件数(j) += 1
								b = True
							End If
						Next
						If Not b Then
							一覧.付帯サービスリスト.Add(i付帯サービスコードList(i))
							一覧.付帯サービス件数.Add(1)
						End If
					Next

					Exit Sub
				End If
			Next
			Dim o月別表示_利用者毎用 As New c一覧_日常業務_月別表示_利用者毎用

			With o月別表示_利用者毎用
				' The entry keeps the update key of the first record seen for the user; page 3
				' display rows are matched back by this key.
				.更新キー = i更新キー
				.cr = mCashManager.Get利用者情報(iFK_利用者)
				If "" = .cr.PK_Key Then
					Exit Sub
				End If
				.FK_利用者 = iFK_利用者
				.サービス年月_1日 = fc.d日付関係.月初(iサービス年月日)
				Dim hk As cCashHokensyo = .cr.GetHokensyoInf(.サービス年月_1日)
				.被保番号 = hk.HihoNo
				.利用回数 = 1
				.付帯サービスリスト = New List(Of String)
				.付帯サービス件数 = New List(Of Integer)
				For Each 付帯サービス1 As String In i付帯サービスコードList
					If "---" = 付帯サービス1 Then
						Continue For
					End If
					Dim b As Boolean = False
					For i As Integer = 0 To .付帯サービスリスト.Count - 1
						If .付帯サービスリスト(i) = 付帯サービス1 Then
							.付帯サービス件数(i) += 1
							b = True
							Exit For
						End If
					Next
					If Not b Then
						.付帯サービスリスト.Add(付帯サービス1)
						.付帯サービス件数.Add(1)
					End If
				Next

				io月別表示_利用者毎用リスト.Add(o月別表示_利用者毎用)
			End With

		End Sub
		''' <summary>
		''' Sums the counts, and price × count for codes known to the master; A priced 500 with
		''' count 3 adds 1,500.
		''' </summary>
		Public Sub Calc利用者単位の合計(ByRef o件数 As Integer, ByRef o金額 As Integer)
			o件数 = 0
			o金額 = 0

			For i As Integer = 0 To 付帯サービスリスト.Count - 1
				If "---" = 付帯サービスリスト(i) Then
					Continue For
				End If

				o件数 += 付帯サービス件数(i)
				Dim m As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(付帯サービスリスト(i))
				If "" <> m.課金コード Then
					o金額 += m.金額 * 付帯サービス件数(i)
				End If
			Next
		End Sub
	End Class

	''' <summary>
	''' Per-day aggregate: distinct users, plus codes and their counts in parallel lists created on
	''' first use.
	''' </summary>
	Public Class c一覧_日常業務_月別表示_日付毎用
		Public サービス年月日 As Date
		Public 利用者リスト As List(Of String)
		Public 付帯サービスリスト As List(Of String)
		Public 付帯サービス件数 As List(Of Integer)

		''' <summary>
		''' Adds each user at most once per day.
		''' </summary>
		Public Sub Add利用者(ByVal iFK_利用者 As String)
			If 利用者リスト Is Nothing Then
				利用者リスト = New List(Of String)
			End If

			For Each FK As String In 利用者リスト
				If iFK_利用者 = FK Then
					Exit Sub
				End If
			Next

			利用者リスト.Add(iFK_利用者)
		End Sub
		''' <summary>
		''' Counts a code, appending it with count 1 the first time it is seen.
		''' </summary>
		Public Sub Add付帯サービス(ByVal i付帯サービス As String)
			If 付帯サービスリスト Is Nothing Then
				付帯サービスリスト = New List(Of String)
				付帯サービス件数 = New List(Of Integer)
			End If

			For i As Integer = 0 To 付帯サービスリスト.Count - 1
				If 付帯サービスリスト(i) = i付帯サービス Then
					付帯サービス件数(i) += 1
					Exit Sub
				End If
			Next

			付帯サービスリスト.Add(i付帯サービス)
			付帯サービス件数.Add(1)
		End Sub
		''' <summary>
		''' Same totals as the per-user aggregate. The lists must have been created by Add付帯サービス,
		''' which every kept bucket receives before it is kept.
		''' </summary>
		Public Sub Calc日付単位の合計(ByRef o件数 As Integer, ByRef o金額 As Integer)
			o件数 = 0
			o金額 = 0

			For i As Integer = 0 To 付帯サービスリスト.Count - 1
				If "---" = 付帯サービスリスト(i) Then
					Continue For
				End If

				o件数 += 付帯サービス件数(i)
				Dim m As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(付帯サービスリスト(i))
				If "" <> m.課金コード Then
					o金額 += m.金額 * 付帯サービス件数(i)
				End If
			Next
		End Sub
	End Class

#Region "    cソート_利用者別"

	''' <summary>
	''' Orders records by kana surname, then kana given name, then places records for which Is福祉用具
	''' holds after the others, then by service date. Nothing sorts first.
	''' </summary>
	Private Class cソート_利用者別
		Implements System.Collections.Generic.IComparer(Of c一覧_日常業務_日付別)

		Public Function Compare(ByVal x As c一覧_日常業務_日付別 _
								, ByVal y As c一覧_日常業務_日付別 _
				) As Integer _
				Implements _
					  System.Collections.Generic.IComparer(Of c一覧_日常業務_日付別).Compare

			If x Is Nothing Then
				If y Is Nothing Then
					' Both are nothing.  Equal.
					Return 0
				Else
					'xが小さい
					Return -1
				End If
			Else
				' xはある

				If y Is Nothing Then
					'xのほうが大きい
					Return 1
				Else
					'両方ある
					'名前順

					If x.cr.KanaSei < y.cr.KanaSei Then
						Return -1
					ElseIf x.cr.KanaSei > y.cr.KanaSei Then
						Return 1
					End If

					If x.cr.KanaMei < y.cr.KanaMei Then
						Return -1
					ElseIf x.cr.KanaMei > y.cr.KanaMei Then
						Return 1
					End If


					' The parsed type code is replaced by 80 or 0, so only the Is福祉用具 flag affects
					' the order.
					Dim i1 As Integer = fc.ToInt(Mid(x.サービスコード6桁, 1, 2))
					If x.Is福祉用具 Then
						i1 = 80
					Else
						i1 = 0
					End If
					Dim i2 As Integer = fc.ToInt(Mid(y.サービスコード6桁, 1, 2))
					If y.Is福祉用具 Then
						i2 = 80
					Else
						i2 = 0
					End If
					If i1 < i2 Then
						Return -1
					ElseIf i1 > i2 Then
						Return 1
					End If


					If x.サービス日 < y.サービス日 Then
						Return -1
					ElseIf x.サービス日 > y.サービス日 Then
						Return 1
					Else
						Return 0
					End If
				End If
			End If
		End Function
	End Class

#End Region


End Class
