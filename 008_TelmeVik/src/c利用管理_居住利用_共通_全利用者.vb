Public Class c利用管理_居住利用_共通_全利用者
	Inherits c一覧表示_基本クラス

	''' <summary>
	''' Set from fc.Isサービス提供モード in the constructor. When True, the second column shows use counts or
	''' service names instead of room and rent, no rent column is built, and actual service records
	''' are merged into the rows.
	''' </summary>
	Private mIs全エディション_ただし高齢者住宅版を除く As Boolean
	''' <summary>
	''' Number of charge columns visible at once. It starts at 5, the constructor adds one on page
	''' 0, and initControls finally sets it to the number of column name labels, which is six.
	''' </summary>
	Private m一行当りの項目数 As Integer = 5
	Private クライアントForm As f利用管理_居住利用_共通_全利用者
	''' <summary>
	''' Holds the date that was on screen before the last set of 画面_基準年月, so that a cancelled change
	''' on page 1 can put the date box back.
	''' </summary>
	Private m直前の対象年月日 As DateTime
	''' <summary>
	''' Dummy data object handed to the base class by Getデータ_基本. The constructor gives it a fresh
	''' GUID as its 更新キー.
	''' </summary>
	Private mData As cデータ_付帯サービス_ダミー
	''' <summary>
	''' Set while initialization or a reload runs, so that handlers raised by changing controls in
	''' code (combo selection, date box, service type button) leave at once.
	''' </summary>
	Private mIsIgnoreEvent As Boolean
	Private mIsIgnoreRenew As Boolean
	Private m居住情報 As cデータ_利用者_スケジュール情報
	''' <summary>
	''' Offset of the first visible column into mカラム_有料サービス_リスト. Screen column i maps to data column
	''' i + this value in every cell handler. The previous and next buttons move it by one, and the
	''' service type button resets it to 0.
	''' </summary>
	Private mカラム開始Index As Integer = 0
	''' <summary>
	''' These four arrays are first sized from the initial value of five; initControls replaces them
	''' with six-element arrays that point at the form's labels and buttons.
	''' </summary>
	Private m一括設定ボタンList(m一行当りの項目数 - 1) As Button
	Private mLabelカラム名称List(m一行当りの項目数 - 1) As Label
	Private mLabelカラム件数List(m一行当りの項目数 - 1) As Label
	Private mLabelカラム金額List(m一行当りの項目数 - 1) As Label
	Private mChk実績がある利用者のみ表示 As CheckBox
	Private mChk割当て済み利用者のみ表示 As CheckBox
	''' <summary>
	''' Charge definitions that make up the columns, rebuilt by createRiyosyaList. Every row's
	''' 居住利用_有料サービス_リスト is built in this same order, so one index addresses both the definition and
	''' each user's entry.
	''' </summary>
	Private mカラム_有料サービス_リスト As New List(Of cデータ_登録_有料サービス)
	Private m家賃 As cデータ_登録_有料サービス
	''' <summary>
	''' Filled only when the rent column is inserted: entry idx holds idx while a column exists at
	''' that position, and -1 past the end of the column list.
	''' </summary>
	Private mカラム_インデックス_リスト As Integer()
	''' <summary>
	''' The rows shown in the list. An index into this list is the absolute position passed by the
	''' list events and by set更新情報.
	''' </summary>
	Private m全利用者_居住利用リスト As List(Of c一覧表示_データクラス)
	Private m日単位の翌月への複写あり_有料サービス_リスト As New List(Of cデータ_居住利用)
	''' <summary>
	''' Grid placed over the real list while it is first built. refresh画面 removes it on its first
	''' run.
	''' </summary>
	Private mDummyList As MyGradSelectList
	Private mサービス種類ボタンList As MyButton()
	Private mList小規模多機能() As Integer = {1, 2, 3}
	''' <summary>
	''' These three lists are filled by InvokeSaveData and read by dbUpdateProc inside the locked
	''' update.
	''' </summary>
	Private m追加リスト As List(Of cデータ_居住利用)
	Private m削除リスト As List(Of cデータ_居住利用)
	Private m変更リスト As List(Of cデータ_居住利用)
	Private mIs強制クリックモード As Boolean

	''' <summary>
	''' The base list class reaches the form's picture box, count label and list through these
	''' overrides.
	''' </summary>
	Public Overrides ReadOnly Property 画面_背景Picture As PictureBox
		Get
			Return クライアントForm.PictureBox1
		End Get
	End Property
	Public Overrides Function Getフォーム_クライアント() As Form
		Return クライアントForm
	End Function
	Public Overrides Sub クライアントForm_Nothing()
		クライアントForm = Nothing
	End Sub
	Public Overrides ReadOnly Property 画面_lbl表示件数 As Label
		Get
			Return クライアントForm.lbl表示件数
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_SelectList As My一覧SelectList
		Get
			Return クライアントForm.My一覧SelectListコントロール付き1.My一覧SelectList1
		End Get
	End Property
	''' <summary>
	''' Page 0 keeps the target month in Option基準年月 alone, while page 1 reads the form's date box.
	''' Writes keep both in step.
	''' </summary>
	Public Overrides Property 画面_基準年月 As Date
		Get
			If Run.PageNo = 0 Then
				Return Option基準年月
			Else
				Return クライアントForm.date対象年月日._My日付
			End If
		End Get
		Set(ByVal value As Date)
			' A null date is ignored, so the screen keeps its previous target date.
			If mAdo.isNullDate(value) Then
				Exit Property
			End If
			If Run.PageNo = 0 Then
				' The old value is saved before being overwritten; cmb基準年月Click restores from it
				' when unsaved edits make the change be cancelled.
				m直前の対象年月日 = Option基準年月
				Option基準年月 = value
			Else
				' The form may already have been released through クライアントForm_Nothing, in which
				' case nothing is stored.
				If クライアントForm Is Nothing Then
					Exit Property
				End If
				m直前の対象年月日 = クライアントForm.date対象年月日._My日付
				クライアントForm.date対象年月日._My日付 = value
				' Option基準年月 is kept in step on page 1 as well, because refresh画面 and the printed
				' header read it.
				Option基準年月 = value
			End If

		End Set
	End Property

	Public Overrides Function Getデータ_基本() As cデータ_基本
		Return mData
	End Function
	''' <summary>
	''' Creates the form and two filter check boxes that stay hidden unless the screen runs in
	''' service mode, then builds the controls under a wait cursor.
	''' </summary>
	Public Sub New()
		クライアントForm = New f利用管理_居住利用_共通_全利用者()
		mChk実績がある利用者のみ表示 = New CheckBox
		mChk割当て済み利用者のみ表示 = New CheckBox
		クライアントForm.Controls.Add(Me.mChk実績がある利用者のみ表示)
		クライアントForm.Controls.Add(Me.mChk割当て済み利用者のみ表示)
		mChk実績がある利用者のみ表示.Visible = False
		mChk割当て済み利用者のみ表示.Visible = False

		' Decided once here; later layout and list building branch on this flag rather than asking
		' fc again.
		mIs全エディション_ただし高齢者住宅版を除く = fc.Isサービス提供モード
		If mIs全エディション_ただし高齢者住宅版を除く Then
			'サービス提供モード
			With クライアントForm
				.lbl居住者名.Text = "利用者名"
				.lbl居室情報.Text = "利用回数"
				' On the daily page the second column lists the services provided instead of a use
				' count.
				If Run.PageNo = 1 Then
					.lbl居室情報.Text = "サービス"
				End If
				.lbl家賃.Text = ""
				.radio利用者名順.Visible = False
				.radio居室情報登録順.Visible = False

				' Fixed pixel position of the two check boxes; the second one is placed 5 px to
				' the right of the first after AutoSize has set its width.
				Dim APoint As Integer = 745
				Dim ATop As Integer = 116
				With Me.mChk割当て済み利用者のみ表示
					.Top = ATop
					.Left = APoint
					.Text = "割当済みのみ表示"
					.AutoSize = True
					.Checked = False
					.BackColor = Color.FromArgb(CType(235, Byte), CType(235, Byte), CType(235, Byte))

					.BringToFront()
					.Visible = True
				End With
				' Both check boxes share one handler, which reloads the whole list through
				' クライアントForm_cmb基準年月Click.
				AddHandler mChk割当て済み利用者のみ表示.CheckedChanged, AddressOf クライアントForm_chk実績がある利用者のみ表示Click

				With Me.mChk実績がある利用者のみ表示
					.Top = ATop
					.Left = Me.mChk割当て済み利用者のみ表示.Left + Me.mChk割当て済み利用者のみ表示.Width + 5
					.Text = "実績ありのみ表示"
					.AutoSize = True
					' Checked by default, so in service mode users with no recorded use are left
					' out until the box is cleared.
					.Checked = True
					.BackColor = Color.FromArgb(CType(235, Byte), CType(235, Byte), CType(235, Byte))

					.BringToFront()
					.Visible = True
				End With
				AddHandler mChk実績がある利用者のみ表示.CheckedChanged, AddressOf クライアントForm_chk実績がある利用者のみ表示Click
			End With
		End If

		' Adds a slot for the rent column on the monthly page; initControls later sets the count
		' from the label array anyway.
		If Run.PageNo = 0 Then
			Me.m一行当りの項目数 += 1
		End If
		mData = New cデータ_付帯サービス_ダミー
		' A new GUID per instance gives the dummy data a non-empty update key.
		mData.更新キー = Guid.NewGuid.ToString

		' Registers the form with Run and marks its load as done before the controls are built.
		Run.クライアントForm = クライアントForm
		Run.クライアントFormLoadCompeted = True
		Using New cWaitカーソル(クライアントForm, True)
			With クライアントForm
				Try
					'------------------------------------------------------------------------------------
					mIsIgnoreEvent = True
					initControls()

					mIsIgnoreRenew = True


					mIsIgnoreRenew = False
					mIsIgnoreEvent = False
				Catch ex As Exception
					' An exception during setup is shown to the user rather than rethrown, so the
					' object is still created with whatever controls were set up before the
					' failure.
					MsgBox("利用管理 居住利用（月単位）画面 でエラー - " & ex.Message & vbCr & ex.StackTrace)
					If fc._IsDebug Then Stop
				End Try
			End With
		End Using

	End Sub
	''' <summary>
	''' Lays out the header, the column labels and the cell buttons for the current page, then
	''' attaches every event handler. It runs once, from the constructor.
	''' </summary>
	Private Sub initControls()
		With クライアントForm
			.btn印刷.Visible = PropIni.IsDebug_利用管理_居住利用画面印刷
			'-----------------------------------------------------------
			Dim Q基準年月日 As Date = (mFirstCare_共通情報.Selected付帯サービス_基準年月日)
			If mAdo.isNullDate(Q基準年月日) Then
				Q基準年月日 = m利用者リスト.RiyosyaListOptionNengetu
				If mAdo.isNullDate(Q基準年月日) Then
					Q基準年月日 = fc.d日付関係.当日
				End If
			End If
			' When the chosen date falls in the current month, today is used instead, so the daily
			' page opens on today rather than on the stored day.
			If fc.d日付関係.西暦YM_Int(Q基準年月日) = fc.d日付関係.西暦YM_Int(fc.d日付関係.当日) Then
				Q基準年月日 = fc.d日付関係.当日
			End If

			画面_基準年月 = Q基準年月日

			'------------------------------------------------------------------------------------
			If Run.PageNo = 0 Then
				'月単位
				.My日付表示パネル1._My表示パターン = My日付表示パネル.en日付表示パネル_表示パターン.年月
				' Monthly page: the year-month combo replaces the date box, and the title, label
				' and combo are placed relative to the date panel.
				.lblタイトル全利用者.Location = New Point(.My日付表示パネル1.Left + 180, .My日付表示パネル1.Top + 20)
				.date対象年月日.Visible = False
				.lbl基準年月.Location = New Point(.lblタイトル全利用者.Left + 240, .lblタイトル全利用者.Top + 4)
				.cmb基準年月.Location = New Point(.lbl基準年月.Left + .lbl基準年月.Width + 4, .lbl基準年月.Top - 4)
				' Fills the month combo and selects the entry for the month of the start date.
				c統計情報.MakeCombo基準年月(.cmb基準年月, fc.d日付関係.西暦YM_Int(画面_基準年月))

				If mIs全エディション_ただし高齢者住宅版を除く Then
					.Label23.Left += 16
				Else
					.Label23.Left += 16
				End If
				.btn前月からの一括展開.Visible = True
				' The expand button stays visible except in service mode without the small
				' multi-function licence, where it is hidden.
				If fc.Is小規模多機能版_認証済み Then
				Else
					If mIs全エディション_ただし高齢者住宅版を除く Then
						.btn前月からの一括展開.Visible = False
					End If
				End If
				If mIs全エディション_ただし高齢者住宅版を除く Then
					.btn前月からの一括展開.Text = "対象年月の一括展開"
				End If
				.btn前月からの一括展開.Left = .cmb基準年月.Left + .cmb基準年月.Width + 4
				.btn前月からの一括展開.Top = .cmb基準年月.Top - 1
				.btn前月からの一括展開.Width = 120

			Else
				.My日付表示パネル1._My表示パターン = My日付表示パネル.en日付表示パネル_表示パターン.年月日_曜日
				.lblタイトル全利用者.Location = New Point(.My日付表示パネル1.Left + 250, .My日付表示パネル1.Top + 22)
				' The daily page shows six service columns and no rent column, so the rent label
				' moves behind and the total label is aligned to the right edge of Label1.
				Me.m一行当りの項目数 = 6
				.lbl基準年月.Text = "対象日"
				.cmb基準年月.Visible = False
				.lbl基準年月.Location = New Point(.lblタイトル全利用者.Left + 170, .lblタイトル全利用者.Top + 2)
				.date対象年月日.Location = New Point(.lbl基準年月.Left + .lbl基準年月.Width + 4, .lbl基準年月.Top - 4)
				.Label35.Text = "【日／随時計】"
				.Label35.Left -= 3
				.Button1.Left = 174
				.lbl家賃.Left += 8
				.lbl家賃.SendToBack()
				.Label23.Left = .Label1.Left + .Label1.Width - .Label23.Width

				.btn前月からの一括展開.Visible = False
				'-----------------------
				'addHandlerする
			End If
			' The handler is attached on both pages even though the button is hidden on the daily
			' page.
			AddHandler .btn前月からの一括展開.Click, AddressOf クライアントForm_btn前月からの一括複写Click

			mBtn保存 = .btn保存
			AddHandler .btn保存.Click, AddressOf Click_保存ボタン
			mBtn印刷 = .btn印刷
			AddHandler .btn印刷.Click, AddressOf Click_印刷ボタン


			' Index i of each array belongs to screen column i: the first array becomes the column
			' name labels, the second the count labels and the third the amount labels, whatever
			' the control names suggest.
			Dim Alabel金額List() As Label = {.lbl家賃, .Label28, .Label29, .Label32, .Label34, .Label33}
			Dim ALabel件数List() As Label = {.Label1, .Label3, .Label6, .Label10, .Label40, .Label42}
			Dim ALabel合計計List() As Label = {.Label23, .Label22, .Label21, .Label18, .Label38, .Label41}
			Dim Abtn一括設定() As Button = {.btn一括設定0, .btn一括設定1, .btn一括設定2, .btn一括設定3, .btn一括設定4, .btn一括設定5}
			Dim ALeft As Integer = 280
			Dim AWidth As Integer = 90

			' First layout pass: name labels 90 px wide starting at 280. The loop further down
			' sets their Left again from the cell button positions.
			ReDim mLabelカラム名称List(Alabel金額List.Length - 1)
			Array.Copy(Alabel金額List, mLabelカラム名称List, Alabel金額List.Length)
			'初期化
			For Each ctl As Label In mLabelカラム名称List
				ctl.Text = ""
				ctl.Left = ALeft
				ctl.Width = AWidth
				ALeft += AWidth
			Next

			ReDim mLabelカラム件数List(ALabel件数List.Length - 1)
			Array.Copy(ALabel件数List, mLabelカラム件数List, ALabel件数List.Length)
			'初期化
			For Each ctl As Label In mLabelカラム件数List
				ctl.Text = ""
			Next
			ReDim mLabelカラム金額List(ALabel合計計List.Length - 1)
			Array.Copy(ALabel合計計List, mLabelカラム金額List, ALabel合計計List.Length)
			'初期化
			For Each ctl As Label In mLabelカラム金額List
				ctl.Text = ""
			Next
			.Label23.Text = ""
			.Label11.Text = ""
			.Label16.Text = ""
			.Label15.Text = ""
			.lbl表示件数.Text = ""

			.Button1.BringToFront()
			.Button2.BringToFront()
			.Button2.Left += 5

			ReDim m一括設定ボタンList(Abtn一括設定.Length - 1)
			' The bulk buttons start hidden; refresh画面 shows each one only when its column is a
			' fixed-price service.
			For idx As Integer = 0 To Abtn一括設定.Length - 1
				m一括設定ボタンList(idx) = Abtn一括設定(idx)
				AddHandler m一括設定ボタンList(idx).Click, AddressOf クライアントForm_btn一括設定Click
				m一括設定ボタンList(idx).Visible = False
			Next
			AddHandler .radio一括設定.CheckedChanged, AddressOf クライアントForm_radio一括関連Click
			AddHandler .radio一括解除.CheckedChanged, AddressOf クライアントForm_radio一括関連Click


			Dim AComboWidth As Integer = 78
			Dim AComboHeight As Integer = 18
			' The visible column count now equals the number of name labels, six, on both pages.
			Me.m一行当りの項目数 = Me.mLabelカラム名称List.Length
			Dim Aカラム_定義List(m一行当りの項目数 - 1) As My一覧SelectListコントロール付き.cExtraコントロール_定義
			Dim LEFT As Integer = 228

			If Run.PageNo = 1 Then
				LEFT -= 2
			End If
			' One combo button per column, 78 px wide with a 12 px gap, so on page 0 the columns
			' start at 228, 318, 408 and so on, with each name label 34 px left of its button. On
			' page 1 everything starts 2 px further left and each label moves 4 px more.
			For idx As Integer = 0 To Aカラム_定義List.Length - 1
				Dim def As New My一覧SelectListコントロール付き.cExtraコントロール_定義
				With def
					.ctl = New MyComboButton
					.ctl.Height = AComboHeight
					.left = LEFT
					.width = AComboWidth
					.comboList = {}
				End With
				Aカラム_定義List(idx) = def
				Me.mLabelカラム名称List(idx).Left = LEFT - 34
				If Run.PageNo = 1 Then
					Me.mLabelカラム名称List(idx).Left -= 4
				End If

				LEFT = LEFT + AComboWidth + 12
			Next
			'----------------------------------------------------------
			If Run.PageNo = 0 Then
				' On the monthly page the first column is pinned at 228, its label at 194 and sent
				' behind the other controls, and the previous button at 176.
				Aカラム_定義List(0).left = 228
				mLabelカラム名称List(0).Left = Aカラム_定義List(0).left - 34
				mLabelカラム名称List(0).SendToBack()
				.Button1.Left = 176
			End If
			'----------------------------------------------------------
			.My一覧SelectListコントロール付き1._CreateControl(Aカラム_定義List, -2)

		End With

		'ダミーグリッドリストは、メニューボタンで隠れてしまうので計算式。
		mDummyList = New MyGradSelectList
		クライアントForm.Controls.Add(Me.mDummyList)
		' The dummy grid takes the exact bounds of the real list so it covers it until the first
		' refresh.
		With Me.mDummyList
			.Left = クライアントForm.My一覧SelectListコントロール付き1.Left
			.Width = クライアントForm.My一覧SelectListコントロール付き1.Width
			.Height = クライアントForm.My一覧SelectListコントロール付き1.Height
			.Top = クライアントForm.My一覧SelectListコントロール付き1.Top

			.BeginUpdate()

			.EndUpadte()
			.BringToFront()
		End With


		'----------------------------------------------------------------------
		'イベント
		AddHandler クライアントForm.My一覧SelectListコントロール付き1._MyRequestボタン情報初期化, AddressOf クライアントForm_MyRequestボタン情報初期化
		' Cell buttons request their items and values through these events, and clicks arrive as a
		' Clicking and a Click event.
		AddHandler クライアントForm.My一覧SelectListコントロール付き1._MyRequestボタン値, AddressOf クライアントForm_MyRequestボタン値
		AddHandler クライアントForm.My一覧SelectListコントロール付き1._MyButtonClicking, AddressOf クライアントForm_MyButtonClicking
		AddHandler クライアントForm.My一覧SelectListコントロール付き1._MyButtonClick, AddressOf クライアントForm_MyButtonClick
		AddHandler クライアントForm.My一覧SelectListコントロール付き1.My一覧SelectList1._MyListClick, AddressOf クライアントForm_My一覧SelectListコントロール付きClick

		' Both the month combo and the date box route to the same reload handler; that handler
		' tells them apart by Run.PageNo.
		AddHandler クライアントForm.cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_cmb基準年月Click
		AddHandler クライアントForm.date対象年月日._MyTextChanged, AddressOf クライアントForm_cmb基準年月Click

		AddHandler クライアントForm.Button1.Click, AddressOf クライアントForm_btn前へClick
		AddHandler クライアントForm.Button2.Click, AddressOf クライアントForm_btn次へClick
		AddHandler クライアントForm.radio利用者名順.CheckedChanged, AddressOf クライアントForm_radio利用者名順_居室情報登録順Click
		AddHandler クライアントForm.radio居室情報登録順.CheckedChanged, AddressOf クライアントForm_radio利用者名順_居室情報登録順Click

		' Any visibility change of the form hides the shared category list.
		AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化

		'サービス種類ボタン
		AddHandler クライアントForm.Myサービス種類ボタン1.btnサービス種類Clicking, AddressOf クライアントForm_btnサービス種類Clicking
		AddHandler クライアントForm.Myサービス種類ボタン1.btnサービス種類Click, AddressOf クライアントForm_btnサービス種類Click

		' The service type button is hidden in residence mode, and on the monthly page also for
		' the small multi-function edition.
		If Run.PageNo = 0 Then
			If fc.Is居住モード OrElse fc.Is小規模多機能版_認証済み Then
				クライアントForm.Myサービス種類ボタン1.Visible = False
			Else
				'居住サービス＋訪問介護などなら表示する
			End If
		Else
			If fc.Is居住モード Then
				クライアントForm.Myサービス種類ボタン1.Visible = False
			End If
		End If

	End Sub

	''' <summary>
	''' Shows the controls the base class initializes, brings the header controls to the front, then
	''' performs the first load by calling the month change handler directly.
	''' </summary>
	Public Overrides Sub クライアントForm_Myプログラム開始()

		Dim A初期化対象ListAllowNull() As Control = { _
		クライアントForm.btn前月からの一括展開 _
		, クライアントForm.btn印刷 _
		, クライアントForm.cmb基準年月 _
		, クライアントForm.date対象年月日 _
		, Me.mChk実績がある利用者のみ表示 _
		, Me.mChk割当て済み利用者のみ表示 _
		, クライアントForm.Myサービス種類ボタン1 _
		}
		初期処理前_コントロール全表示(A初期化対象ListAllowNull)
		' The title, the month and date boxes and the expand button lie over the date panel, which the form adds first.
		With クライアントForm
			.lblタイトル全利用者.BringToFront()
			.lbl基準年月.BringToFront()
			.cmb基準年月.BringToFront()
			.date対象年月日.BringToFront()
			.btn前月からの一括展開.BringToFront()
		End With

		Me.クライアントForm_cmb基準年月Click(クライアントForm.cmb基準年月, EventArgs.Empty)	'対象年月変更で実態の作成、画面表示更新


		'---------------------------------------
	End Sub
	''' <summary>
	''' Reloads everything for a new target month or date. When edits are unsaved it first asks
	''' through カテゴリ別共通リスト_Clicking and, on cancel, puts the previous selection back.
	''' </summary>
	Private Sub クライアントForm_cmb基準年月Click(ByVal sender As Object, ByVal e As System.EventArgs)
		If Me.mIsIgnoreEvent Then Exit Sub

		' Moves focus to the background picture so the combo or date box is no longer focused.
		Me.クライアントForm.PictureBox1.Focus()

		Me.mIsIgnoreEvent = True

		'////////////////////////////////
		If Me.IsUpdate Then
			Dim Ret As Boolean = False
			Me.カテゴリ別共通リスト_Clicking(Ret)
			If Ret Then
				Me.mIsIgnoreEvent = True
				' 画面_基準年月 has not been set yet at this point, so it still holds the old month, and
				' reselecting that item restores it. mIsIgnoreEvent stays True, so the
				' SelectedIndexChanged raised by the reselection returns at once.
				If Run.PageNo = 0 Then
					For Each cd As cComboData In DirectCast(sender, ComboBox).Items
						If CDate(cd.内部キー) = 画面_基準年月 Then
							DirectCast(sender, ComboBox).SelectedItem = cd
							Exit For
						End If
					Next
				Else
					' The daily page has no combo, so the date box gets back the value saved in
					' m直前の対象年月日.
					Me.クライアントForm.date対象年月日._My日付 = m直前の対象年月日

				End If
				Me.mIsIgnoreEvent = False
				Exit Sub
			End If
		End If
		'///////////////////////////////////
		'.SelectedItemを変更すると自動で本メソッドが発動する。
		If Run.PageNo = 0 Then
			画面_基準年月 = CDate(CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー)
		Else
			画面_基準年月 = Me.クライアントForm.date対象年月日._My日付
		End If
		' Rebuilds the rows, reloads the list and recomputes the totals under a wait cursor, in
		' that order, because refresh画面 reads the rows built by createRiyosyaList.
		Using New cWaitカーソル(Me.クライアントForm, True)
			Me.createRiyosyaList()

			Me.Reload画面上のリスト(True)
			Me.refresh画面()
		End Using

		' Cleared only after the reload, so changes made to controls during the rebuild do not
		' start another one.
		Me.mIsIgnoreEvent = False

		'--------------------------------------------
		If fc.d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected付帯サービス_基準年月日) <> fc.d日付関係.西暦YM_Int(画面_基準年月) Then
			mFirstCare_共通情報.Selected付帯サービス_基準年月日 = 画面_基準年月
		End If
	End Sub


	''' <summary>
	''' Rebuilds mカラム_有料サービス_リスト and m全利用者_居住利用リスト for the target date, then applies the check box
	''' and service type filters, sorts, and hands the rows to the base list.
	''' </summary>
	Private Sub createRiyosyaList()

		Dim A全利用者_重複回避 As New Dictionary(Of String, c一覧表示_データクラス)

		Dim A対象年月日 As Date = 画面_基準年月

		' Schedule information from the target date to the end of its month; it is used for room
		' lookup, prorating by days and the going-out colours.
		Me.m居住情報 = New cデータ_利用者_スケジュール情報(A対象年月日, fc.d日付関係.月末(A対象年月日), 0, False)

		'----------------------------------------------------------------------------------
		cデータ_登録_有料サービス.CreateCash(False)
		Me.mカラム_有料サービス_リスト.Clear()

		' Residence mode limits the services to unassigned ones and those for elderly housing;
		' service mode limits them to unassigned ones and care insurance service types; otherwise
		' all are used.
		Dim AサービスFilter As cデータ_登録_有料サービス.enサービス種類による絞込み = cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象

		If fc.Is居住モード Then
			AサービスFilter = cデータ_登録_有料サービス.enサービス種類による絞込み.無指定と高齢者住宅
		ElseIf fc.Isサービス提供モード Then
			AサービスFilter = cデータ_登録_有料サービス.enサービス種類による絞込み.無指定と介護保険サービス種類
		End If


		' Outside residence mode and the small multi-function edition, a selected service type
		' (non-zero) keeps only the definitions with that 対象_サービス種類.
		For Each A As cデータ_登録_有料サービス In cデータ_登録_有料サービス.SortedList(AサービスFilter, False)
			If fc.Is居住モード Then
			ElseIf fc.Is小規模多機能版_認証済み Then
			Else
				If クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 = 0 Then
				ElseIf fc.ToInt(A.対象_サービス種類, False) = クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 Then
				Else
					Continue For
				End If
			End If

			' The daily page takes every service not billed per month, and the monthly page only
			' the monthly ones, so each service appears on exactly one of the two pages.
			If Run.PageNo = 1 Then
				If A._p課金単位 = cデータ_登録_有料サービス.en課金単位.月単位 Then
					Continue For
				End If
			Else
				If A._p課金単位 <> cデータ_登録_有料サービス.en課金単位.月単位 Then
					Continue For
				End If
			End If
			mカラム_有料サービス_リスト.Add(A)
		Next
		'----------------------------------------------------------------------------------
		'家賃
		If Run.PageNo = 0 Then
			If mIs全エディション_ただし高齢者住宅版を除く Then
			Else
				If mCashManager.m初期値情報.各種登録情報_部屋情報の家賃を使う Then
					m家賃 = cデータ_登録_有料サービス.Create家賃データ()
					mカラム_有料サービス_リスト.Insert(0, m家賃)
					ReDim mカラム_インデックス_リスト(mLabelカラム名称List.Length - 1)
					For idx As Integer = 0 To mカラム_インデックス_リスト.Length - 1
						If idx < mカラム_有料サービス_リスト.Count Then
							mカラム_インデックス_リスト(idx) = idx
						Else
							mカラム_インデックス_リスト(idx) = -1
						End If
					Next
				End If
			End If
		End If

		Dim B初回 As Boolean = True
		Dim A選択済み_サービス種類 As Integer = 0
		' Only the small multi-function edition uses the selected service type later, to decide
		' which actual records count as uses.
		If fc.Is小規模多機能版_認証済み Then
			A選択済み_サービス種類 = クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類
		End If
		' Builds the entry cache for the target year-month. A登録済みリスト is a snapshot taken before
		' any placeholders are added, and it feeds the per-user total of charges that are not
		' shown.
		cデータ_居住利用.CreateCashList_居住利用一覧用リスト(fc.d日付関係.西暦YM_Int(A対象年月日))
		Dim A登録済みリスト As List(Of cCashData) = cデータ_居住利用.CashList_居住利用一覧用リスト.Sort_フリガナ(AサービスFilter)
		Me.m全利用者_居住利用リスト = New List(Of c一覧表示_データクラス)

		' Invalid users are skipped, and in service mode so are self-reliant users.
		For Each Riyosya As cCashRiyosya In mCashManager.mRiyosya
			If Riyosya Is Nothing Then Continue For
			If Riyosya.IsYuko = False Then Continue For
			If Riyosya.Is自立 AndAlso fc.Isサービス提供モード Then Continue For
			Dim スケジュール情報 As cデータ_利用者_スケジュール情報.cスケジュール情報 = Nothing
			' Service mode needs no room, so each user gets an empty schedule object.
			If mIs全エディション_ただし高齢者住宅版を除く Then
				スケジュール情報 = New cデータ_利用者_スケジュール情報.cスケジュール情報	'スケジュール情報なしの場合、日付キーが重複するので。
			Else
				' Residence mode scans days 1 to 31 of the month (only the target day on the daily
				' page) and keeps the last schedule found, stopping at the first one that has a
				' floor name.
				Dim Stt日 As Integer = 1
				Dim End日 As Integer = 31
				If Run.PageNo = 1 Then
					Stt日 = fc.d日付関係.日付D_Int(A対象年月日)
					End日 = Stt日
				End If
				For i As Integer = Stt日 To End日
					Dim Aスケジュール As cデータ_利用者_スケジュール情報.cスケジュール情報 = Me.m居住情報.Find利用者(Riyosya.PK_Key, fc.d日付関係.西暦YM_Int2Date日指定(fc.d日付関係.西暦YM_Int(A対象年月日), i), False, False)
					If Aスケジュール IsNot Nothing Then
						スケジュール情報 = Aスケジュール
						If スケジュール情報.フロア情報 <> "" Then Exit For
					End If
				Next
				' A user without any schedule, or whose schedule has no room name, is left out of
				' the list.
				If スケジュール情報 Is Nothing Then Continue For
				If スケジュール情報.部屋名称 = "" Then Continue For
			End If

			Dim AData As New c一覧表示_データクラス
			With AData
				.内部キー_FK_利用者 = Riyosya.PK_Key
				.よみ = Riyosya.simeiKana
				.Dis利用者名 = Riyosya.simei
				.利用者キャッシュデータ = Riyosya

				Dim A絶対位置_key最小 As Integer = Integer.MinValue
				Dim A絶対位置_key最大 As Integer
				A絶対位置_key最大 = 0
				.居住利用_対象年月日 = A対象年月日
				.居住利用_利用者氏名 = Riyosya.simei
				' In service mode the room text starts empty on the daily page; later steps in
				' this method fill it from the actual records.
				If mIs全エディション_ただし高齢者住宅版を除く Then
					If Run.PageNo = 1 Then
						.居住利用_居室情報 = ""
					End If
				Else
					.居住利用_居室情報 = スケジュール情報.フロア情報 & " " & スケジュール情報.部屋名称
				End If
				' The serial number is what the room-order sort compares.
				.居住利用_表示用通番 = スケジュール情報.表示用通番

				If mIs全エディション_ただし高齢者住宅版を除く Then
					'家賃情報はいらない
				Else
					'家賃
					Dim A画面家賃 As cCashData = cデータ_居住利用.CashList_居住利用一覧用リスト.Find(cデータ_登録_有料サービス.Make家賃キー(Riyosya.PK_Key, A対象年月日))
					If A画面家賃 Is Nothing Then
						Continue For
					Else
						.居住利用_家賃 = mAdo.Null2Int(DirectCast(A画面家賃.mData, cデータ_居住利用).単価)
					End If
				End If
				'全体の利用回数
				.居住利用_外出_外泊状況 = ""
				'------------------------------------------------------------
				'サービス種類別の利用回数
				.居住利用_有料サービス_リスト = New List(Of cデータ_居住利用)
				'------------------------------------------------------------

				For Each 有料 As cデータ_登録_有料サービス In mカラム_有料サービス_リスト
					Dim Aキー As String = Riyosya.PK_Key & "_" & fc.d日付関係.西暦YMD(A対象年月日) & "_" & 有料.課金コード
					Dim A一覧用データ As cCashData = cデータ_居住利用.CashList_居住利用一覧用リスト.Find(Aキー)

					Dim A新データ As cデータ_居住利用 = Nothing
					If A一覧用データ Is Nothing Then
						A新データ = New cデータ_居住利用
						With A新データ
							.Set利用者情報(Riyosya)
							.対象年月 = fc.d日付関係.西暦YM_Int(A対象年月日)
							.日付 = Integer.MinValue
							If Run.PageNo = 1 Then
								.日付 = fc.d日付関係.日付D_Int(A対象年月日)
							End If
							.Set有料サービス情報(有料)
							.個数 = 0
						End With
						A一覧用データ = New cデータ_居住利用.c一覧表示用データ
						A一覧用データ.mData = A新データ
						cデータ_居住利用.CashList_居住利用一覧用リスト.Add(A一覧用データ, False)
					Else
						A新データ = DirectCast(A一覧用データ.mData, cデータ_居住利用)
					End If
					' Recomputes the prorated amount of each entry against the month's schedule
					' before totals are taken.
					A新データ.Set月単位の日割り情報(m居住情報)

					.居住利用_有料サービス_リスト.Add(A新データ)
				Next
				' Adds up every registered entry of this user, then subtracts the columns on this
				' screen, leaving the charges shown elsewhere. Example: registered entries worth
				' 30,000 with 12,000 in the visible columns give 18,000.
				.居住利用_対象外の合計値 = 0
				For Each A登録済み対象外 As cCashData In A登録済みリスト
					If Riyosya.PK_Key <> DirectCast(A登録済み対象外.mData, cデータ_居住利用).FK_利用者 Then
						Continue For
					End If
					Dim A居住 As cデータ_居住利用 = DirectCast(A登録済み対象外.mData, cデータ_居住利用)
					A居住.Set月単位の日割り情報(m居住情報)
					.居住利用_対象外の合計値 += A居住._金額
				Next
				.居住利用_対象外の合計値 -= cデータ_居住利用.Calc合計金額(.居住利用_有料サービス_リスト)
			End With

			'---------------------------------------------------

			m全利用者_居住利用リスト.Add(AData)

		Next

		'---------------------------------------------------------------------------------------
		'実績からの転送
		If mIs全エディション_ただし高齢者住宅版を除く Then


			Dim Ast As Date = fc.d日付関係.月初(A対象年月日)
			Dim Aed As Date = fc.d日付関係.月末_最終時間(A対象年月日)
			For Each Ado As cAdo In New SelectAll("T_実績管理_居宅_月間", String.Format("[サービス開始日時] Between '{0}' And '{1}'", fc.d日付関係.西暦YMD(Ast), fc.d日付関係.月末_最終時間(Aed)), "", fc.AdoObj_Seq)
				Dim Aサービス種類 As Integer = fc.ToInt(Ado.GetString("対象_サービス種類"), False)
				Dim Astt As Date = Ado.GetDate("サービス開始日時")
				Dim Aend As Date = Ado.GetDate("サービス終了日時")
				Dim A事業所 As String = Ado.GetString("FK_サービス事業所")
				' Only records from the company's own office for that service type are used.
				If A事業所 <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(Aサービス種類) Then Continue For
				' On the daily page, types 17 and 67 count when the target date lies between the
				' start and end dates of the record; every other type must start on the target
				' date.
				If 17 = Aサービス種類 OrElse 67 = Aサービス種類 Then
					If Run.PageNo = 1 Then
						If Astt <= A対象年月日 AndAlso A対象年月日 <= fc.d日付関係.西暦YMD_Date(Aend) Then
						Else
							Continue For
						End If
					Else
					End If
				Else
					If Run.PageNo = 1 Then
						If fc.d日付関係.西暦YMD(A対象年月日) = fc.d日付関係.西暦YMD(Astt) Then
						Else
							Continue For
						End If
					End If
				End If

				Dim A月間 As New c月間DB_データ
				A月間.LoadData_Ado(Ado, en.プランまたは実績.実績)

				' The composite edition accepts only types 77 and 99, and the small multi-function
				' edition only 73, 75 and 99.
				If fc.Is複合型サービス版_認証済み Then
					If 77 <> A月間.Intサービス種類 AndAlso 99 <> A月間.Intサービス種類 Then
						Continue For
					End If
				ElseIf fc.Is小規模多機能版_認証済み Then
					If 73 <> A月間.Intサービス種類 AndAlso 75 <> A月間.Intサービス種類 AndAlso 99 <> A月間.Intサービス種類 Then
						Continue For
					End If
				End If
				' Initial-addition rows are not counted as uses.
				If A月間.Is地域密着型_7X_初期加算行 Then Continue For
				If A月間.Is地域密着型_7X_減算独立行 Then Continue For	'単一行なので二重計上にならない。
				'-----------------------------------------------------------------------------------------------
				'通所日付別専用の保険外単独利用かどうか（受領委任）
				Dim A通所日付別で表示する_保険外単独専用設定 As String = ""
				If A月間.Is保険外_スケジュール Then
					Dim C保険外 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(A月間.対象_99_保険外コード)
					If C保険外.通所日付別で表示対象とする Then
						If "15" = C保険外.保険外単独専用_サービス種類 Then
							A通所日付別で表示する_保険外単独専用設定 = "通所自費"
						ElseIf "16" = C保険外.保険外単独専用_サービス種類 Then
							A通所日付別で表示する_保険外単独専用設定 = "通リハ自費"
						ElseIf "72" = C保険外.保険外単独専用_サービス種類 Then
							A通所日付別で表示する_保険外単独専用設定 = "認通所自費"
						End If
					End If
				End If
				'-----------------------------------------------------------------------------------------------
				For Each 全利用者 As c一覧表示_データクラス In m全利用者_居住利用リスト
					If 全利用者.内部キー_FK_利用者 = A月間.FK_利用者 Then

						' Small multi-function: each kind of use from the 7X kind code (1, 2, 6,
						' 3) and outside insurance adds a "・" marker, but only when its word is
						' not already in the row text.
						If fc.Is小規模多機能版_認証済み Then
							Dim A小規模_通サービス As String = ""
							If "" = 全利用者.居住利用_居室情報 OrElse 0 = InStr(全利用者.居住利用_居室情報, "通い") Then
								If 1 = fc.ToInt(A月間.対象_7X_小規模多機能_サービス種別, False) Then
									'通所介護/通所リハ
									A小規模_通サービス = "・通い"
								End If
							End If
							Dim A小規模_訪問 As String = ""

							Dim ASvc名称 As String = "訪問"
							If fc.Is複合型サービス版_認証済み Then
								ASvc名称 = "訪介"
							End If
							If "" = 全利用者.居住利用_居室情報 OrElse 0 = InStr(全利用者.居住利用_居室情報, ASvc名称) Then
								If 2 = fc.ToInt(A月間.対象_7X_小規模多機能_サービス種別, False) Then
									'訪問介護／看護
									A小規模_訪問 = "・" & ASvc名称
								End If
							End If
							Dim A小規模_訪看 As String = ""
							If "" = 全利用者.居住利用_居室情報 OrElse 0 = InStr(全利用者.居住利用_居室情報, "訪看") Then
								If 6 = fc.ToInt(A月間.対象_7X_小規模多機能_サービス種別, False) Then
									'訪問介護／看護
									A小規模_訪看 = "・訪看"
								End If
							End If
							Dim A小規模_宿泊 As String = ""
							If "" = 全利用者.居住利用_居室情報 OrElse 0 = InStr(全利用者.居住利用_居室情報, "宿泊") Then
								If 3 = fc.ToInt(A月間.対象_7X_小規模多機能_サービス種別, False) Then
									A小規模_訪看 = "・宿泊"
								End If
							End If
							Dim A保険外 As String = ""
							If A月間.Is保険外_スケジュール Then
								If "" = 全利用者.居住利用_居室情報 OrElse 0 = InStr(全利用者.居住利用_居室情報, "保険外") Then
									A保険外 = "・保険外"
								End If
							End If
							' The use count rises when no type is selected, or when the selected
							' type and the kind code form one of the pairs 11/2, 13/6, 15/1 or
							' 21/3.
							Dim B回数対象 As Boolean = True
							If A選択済み_サービス種類 = 0 OrElse (A選択済み_サービス種類 = 11 AndAlso fc.ToInt(A月間.対象_7X_小規模多機能_サービス種別, False) = 2) Then
								'すべてだったら回数をカウントする
							ElseIf A選択済み_サービス種類 = 13 AndAlso fc.ToInt(A月間.対象_7X_小規模多機能_サービス種別, False) = 6 Then
							ElseIf A選択済み_サービス種類 = 15 AndAlso fc.ToInt(A月間.対象_7X_小規模多機能_サービス種別, False) = 1 Then
							ElseIf A選択済み_サービス種類 = 21 AndAlso fc.ToInt(A月間.対象_7X_小規模多機能_サービス種別, False) = 3 Then
							Else
								B回数対象 = False
							End If
							If B回数対象 Then
								全利用者.表示用_利用回数 += 1
							End If
							'---------------------------------------------------------------------
							Dim A小規模_特定サービス As String = A保険外 & A小規模_訪問 & A小規模_訪看 & A小規模_通サービス & A小規模_宿泊
							If A小規模_特定サービス <> "" Then
								全利用者.居住利用_居室情報 &= A小規模_特定サービス

								If "・" = Mid(全利用者.居住利用_居室情報, 1, 1) Then
									全利用者.居住利用_居室情報 = Mid(全利用者.居住利用_居室情報, 2)
								End If
							End If
						Else
							全利用者.表示用_利用回数 += 1

							'-------------------------------------------------------
							全利用者.居住利用_提供したサービス種類List(A月間.Intサービス種類) &= A月間.サービスコード名称 & ","

							If A通所日付別で表示する_保険外単独専用設定 <> "" Then
								全利用者.居住利用_通所日付別専用の保険外単独サービス_略称 = A通所日付別で表示する_保険外単独専用設定
							End If
							'-------------------------------------------------------
							Dim Acnt As Integer = 0
							Dim A訪問介護看護 As Integer = 0
							For idx As Integer = 0 To 全利用者.居住利用_提供したサービス種類List.Length - 1
								If 全利用者.居住利用_提供したサービス種類List(idx) <> "" Then
									If 17 = idx OrElse 67 = idx Then
										A訪問介護看護 += 1
									Else
										Acnt += 1
									End If
								End If
							Next
							' With at most one other type the text becomes this record's service
							' code name, unless the record is welfare equipment. With several, it
							' is a bracketed list of short type names joined by "・" in index
							' order, where slot 99 uses the outside-insurance label when one is
							' set.
							If Acnt <= 1 Then
								If A月間.Is福祉用具 Then
									'福祉用具通所
								Else
									全利用者.居住利用_居室情報 = A月間.サービスコード名称
								End If
							Else
								全利用者.居住利用_居室情報 = ""
								For i As Integer = 0 To 全利用者.居住利用_提供したサービス種類List.Length - 1
									If 全利用者.居住利用_提供したサービス種類List(i) <> "" Then
										If 17 = i OrElse 67 = i Then
										Else
											If 全利用者.居住利用_居室情報 <> "" Then
												全利用者.居住利用_居室情報 &= "・"
											End If
											If 99 = i AndAlso 全利用者.居住利用_通所日付別専用の保険外単独サービス_略称 <> "" Then
												全利用者.居住利用_居室情報 &= 全利用者.居住利用_通所日付別専用の保険外単独サービス_略称
											Else
												全利用者.居住利用_居室情報 &= c請求_基本.Getサービス種類名称(c請求_基本.Get予防To居宅_サービス種類(i), en.Getサービス種類名称_オプション.超短縮名)
											End If

										End If
									End If
								Next
								全利用者.居住利用_居室情報 = "［" & 全利用者.居住利用_居室情報 & "］"
							End If
							' A leading tab marks rows with type 17 or 67; the row drawer and the
							' print body turn it into a ■.
							If 0 < A訪問介護看護 Then
								全利用者.居住利用_居室情報 = vbTab & 全利用者.居住利用_居室情報
							End If
						End If
						Exit For
					End If
				Next
			Next

			'医療単位
			Dim A終了日時 As Date
			' On the daily page the medical records end at 23:59:59 of the target day.
			If Run.PageNo = 1 Then
				A終了日時 = CDate(fc.d日付関係.西暦YMD(A対象年月日) & " 23:59:59")
			End If
			For Each A実績 As cAdo In New SelectAll(c医療_月間DB_データ._TBL名(en.プランまたは実績.実績), mTBL.サービス開始日時Between(A対象年月日, A終了日時), "", fc.AdoObj_Seq)
				Dim A医療月間 As New c医療_月間DB_データ
				A医療月間.LoadData_Ado(A実績)
				' Information-provision records are ignored, and terminal-care records are
				' skipped.
				If A医療月間._療養費区分 = c医療_月間DB_データ.en療養費区分.情報提供療養費 Then
				Else
					If A医療月間._療養費区分 = c医療_月間DB_データ.en療養費区分.ターミナルケア療養費 Then
						Continue For
					End If
					For Each A全利用者 As c一覧表示_データクラス In m全利用者_居住利用リスト
						If A全利用者.内部キー_FK_利用者 = A医療月間.FK_利用者 Then

							' A leading tab is set aside and put back afterwards, so the medical
							' text is inserted after it.
							Dim AサービスStr As String = A全利用者.居住利用_居室情報
							Dim A全体の先頭文字 As String = ""
							If Mid(AサービスStr, 1, 1) = vbTab Then
								A全体の先頭文字 = Mid(AサービスStr, 1, 1)
								AサービスStr = Mid(AサービスStr, 2)
							End If
							' Only rows whose text does not mention medical care yet are changed.
							' An empty text becomes "(医療訪問看護)", a bracketed list gets "医療・" after
							' its opening bracket, and otherwise the first service slot other than
							' 17 and 67 gives the bracket content.
							If 0 < InStr(AサービスStr, "医療") Then
							Else
								If "" = AサービスStr Then
									AサービスStr = "(医療訪問看護)"
								ElseIf 0 < InStr(AサービスStr, "［") Then
									AサービスStr = Replace(AサービスStr, "［", "［医療・")
								Else
									For i As Integer = 0 To A全利用者.居住利用_提供したサービス種類List.Length - 1
										If 17 = i OrElse 67 = i Then
											Continue For
										End If
										If A全利用者.居住利用_提供したサービス種類List(i) <> "" Then
											AサービスStr = "［医療・" & c請求_基本.Getサービス種類名称(c請求_基本.Get予防To居宅_サービス種類(i), en.Getサービス種類名称_オプション.超短縮名) & "］"
											Exit For
										End If
									Next
								End If
								' Brackets are removed once the text holds a "・" and is ten
								' characters or longer.
								If 0 < InStr(AサービスStr, "・") AndAlso 10 <= Len(AサービスStr) Then
									AサービスStr = Replace(AサービスStr, "［", "")
									AサービスStr = Replace(AサービスStr, "］", "")
								End If
								' Slot 13 records the medical visit, so the service type filter
								' below can match it.
								A全利用者.居住利用_提供したサービス種類List(13) &= "(医療訪問看護),"
							End If
							A全利用者.居住利用_居室情報 = A全体の先頭文字 & AサービスStr
							A全利用者.表示用_利用回数 += 1

						End If
					Next
				End If
			Next
		End If

		'割り当て済み利用者検索
		If Me.mChk割当て済み利用者のみ表示.Checked Then
			For idx As Integer = Me.m全利用者_居住利用リスト.Count - 1 To 0 Step -1
				Dim A一覧 As List(Of cデータ_基本) = cデータ_居住利用.CashList_居住利用一覧用リスト.f_DoFK_利用者と年月かつ指定サービス種類でデータを抽出する(Me.m全利用者_居住利用リスト(idx).利用者キャッシュデータ.PK_Key, fc.d日付関係.西暦YM_Int(A対象年月日), AサービスFilter)
				Dim B実績ありかも As Boolean = False
				For Each A居住データ As cデータ_居住利用 In A一覧
					If 0 < A居住データ.個数 Then
						B実績ありかも = True
						Exit For
					End If
				Next
				If B実績ありかも Then
					Dim 未適用の機能_複数なら共通処理 As Integer = 0
				Else
					Me.m全利用者_居住利用リスト.RemoveAt(idx)
				End If
			Next
		End If

		' In residence mode this box is never checked, so it removes rows with zero uses only in
		' service mode.
		If Me.mChk実績がある利用者のみ表示.Checked Then

			For idx As Integer = Me.m全利用者_居住利用リスト.Count - 1 To 0 Step -1
				If Me.m全利用者_居住利用リスト(idx).表示用_利用回数 = 0 Then
					Me.m全利用者_居住利用リスト.RemoveAt(idx)
				End If
			Next
		End If

		' Outside the small multi-function edition and residence mode, a selected service type
		' keeps only the users whose filled slots (from index 1) map, through Get予防To居宅_サービス種類, to
		' that type.
		If クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 = 0 Then
		ElseIf fc.Is小規模多機能版_認証済み Then
		ElseIf fc.Is居住モード Then
		Else
			For idx As Integer = Me.m全利用者_居住利用リスト.Count - 1 To 0 Step -1
				Dim B含まれている As Boolean = False
				For i2 As Integer = 1 To Me.m全利用者_居住利用リスト(idx).居住利用_提供したサービス種類List.Length - 1
					If Me.m全利用者_居住利用リスト(idx).居住利用_提供したサービス種類List(i2) <> "" Then
						If c請求_基本.Get予防To居宅_サービス種類(i2) = クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 Then
							B含まれている = True
						End If
					End If
				Next
				If B含まれている Then Continue For
				Me.m全利用者_居住利用リスト.RemoveAt(idx)
			Next
		End If

		クライアントForm.My一覧SelectListコントロール付き1._ShowAllButton(False)
		Me.sort一覧データ()
		Me.Make初期データリスト(Me.m全利用者_居住利用リスト.ToArray)

		Me.IsUpdate = False

	End Sub
	''' <summary>
	''' Name order uses cCashComparer ascending; room order compares 居住利用_表示用通番. With neither radio
	''' checked the order is left as built.
	''' </summary>
	Private Sub sort一覧データ()
		With クライアントForm
			If .radio利用者名順.Checked Then
				Me.m全利用者_居住利用リスト.Sort(New cCashComparer(Of c一覧表示_データクラス)(en.ソート順.昇順))
			ElseIf .radio居室情報登録順.Checked Then
				Me.m全利用者_居住利用リスト.Sort(New c利用管理_居住利用_共通_全利用者.cソート_居室情報登録順)
			End If
		End With
	End Sub

	''' <summary>
	''' Both radios raise CheckedChanged on one switch; the one that became unchecked returns, so
	''' the list is rebuilt once.
	''' </summary>
	Private Sub クライアントForm_radio利用者名順_居室情報登録順Click(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim RadioButton As RadioButton = DirectCast(sender, RadioButton)
		If RadioButton.Checked = False Then Exit Sub

		Me.sort一覧データ()
		Dim AReloadList() As c一覧表示_データクラス = Me.m全利用者_居住利用リスト.ToArray

		Me.Make初期データリスト(AReloadList)

		Me.Reload画面上のリスト(True)
		Me.refresh画面()

	End Sub

	''' <summary>
	''' Relabels every bulk button to match the selected radio; the button text later decides
	''' whether a bulk click sets or clears.
	''' </summary>
	Private Sub クライアントForm_radio一括関連Click(ByVal sender As Object, ByVal e As System.EventArgs)
		With クライアントForm
			For Each ctl As Button In Me.m一括設定ボタンList
				If sender.Equals(.radio一括設定) Then
					ctl.Text = "一括設定"
				Else
					ctl.Text = "一括解除"
				End If
			Next
		End With

	End Sub
	''' <summary>
	''' Sets the count of one column to 1 (set) or 0 (clear) for every row after a yes/no prompt.
	''' The mode is read from whether the button text contains "設定".
	''' </summary>
	Private Sub クライアントForm_btn一括設定Click(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim Abtn一括設定 As Button = DirectCast(sender, Button)
		If MsgBox(Abtn一括設定.Text & "しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
			Exit Sub
		End If

		Dim A更新データList As New List(Of cデータ_居住利用)
		Dim ANo_ListList As New List(Of Integer)
		Dim B一括設定モード As Boolean = 0 < InStr(Abtn一括設定.Text, "設定")
		For i As Integer = 0 To Me.m一括設定ボタンList.Length - 1
			If Me.m一括設定ボタンList(i).Equals(sender) Then
				Dim Aカラム_データNo As Integer = i + Me.mカラム開始Index
				For No_List As Integer = 0 To Me.m全利用者_居住利用リスト.Count - 1
					' Every row holds one entry per column, so the data column index i + offset is
					' valid for each row.
					Dim A更新用 As cデータ_居住利用 = Me.m全利用者_居住利用リスト(No_List).居住利用_有料サービス_リスト(Aカラム_データNo)
					A更新用.個数 = CInt(IIf(B一括設定モード, 1, 0))
					A更新データList.Add(A更新用)
					ANo_ListList.Add(No_List)

				Next
			End If
		Next

		If 0 < ANo_ListList.Count Then
			For i As Integer = 0 To A更新データList.Count - 1
				' Only the last row asks for a repaint and totals refresh, so a bulk change
				' redraws the screen once instead of once per row.
				Me.set更新情報(A更新データList(i), ANo_ListList(i), CBool(IIf(i = A更新データList.Count - 1, True, False)))
			Next

			If A更新データList(0)._最新_日単位のサービスで前月から複写の対象とする Then
			End If
		End If
	End Sub


	''' <summary>
	''' Selecting a row whose key starts with "KY" clears the user list selection and makes that
	''' user the shared selected user.
	''' </summary>
	Private Sub クライアントForm_My一覧SelectListコントロール付きClick(ByVal Index As Integer, ByRef cd As c一覧ComboData)
		If cd.内部キー <> "" Then
			If Mid(cd.内部キー, 1, 2) = "KY" Then
				m利用者リスト.UnSelectRiyosyaList()
				mFirstCare_共通情報.Selected利用者Key = cd.内部キー
			End If
		End If
	End Sub

	Private Sub クライアントForm_btn前へClick(ByVal sender As Object, ByVal e As System.EventArgs)
		If 0 < mカラム開始Index Then
			mカラム開始Index -= 1
		End If
		Me.refresh画面()
	End Sub
	''' <summary>
	''' Moves on only while columns remain beyond the visible ones. With 8 columns and 6 visible the
	''' offset goes 0, 1, 2 and stops, since 2 + 6 is not below 8.
	''' </summary>
	Private Sub クライアントForm_btn次へClick(ByVal sender As Object, ByVal e As System.EventArgs)
		If mカラム開始Index + m一行当りの項目数 < Me.mカラム_有料サービス_リスト.Count Then
			mカラム開始Index += 1
		End If
		Me.refresh画面()
	End Sub
	''' <summary>
	''' Redraws the column headers, tooltips and bulk buttons for the current offset, recomputes the
	''' column and overall totals from the rows, and removes the dummy grid on the first call.
	''' </summary>
	Private Sub refresh画面()
		With クライアントForm
			.My日付表示パネル1._My日付 = Option基準年月

			Dim Icnt As Integer = 0
			For Icnt = 0 To Me.mLabelカラム名称List.Length - 1
				Me.mLabelカラム名称List(Icnt).Text = ""
				.ToolTip1.SetToolTip(Me.mLabelカラム名称List(Icnt), "")
			Next

			Dim i As Integer
			' Fills the name labels starting at the offset and stops once the last label is
			' filled, which also leaves i at the last column shown.
			For i = Me.mカラム開始Index To Me.mカラム_有料サービス_リスト.Count - 1
				Dim AColumn_有料サービス As cデータ_登録_有料サービス = CType(Me.mカラム_有料サービス_リスト(i), cデータ_登録_有料サービス)

				Dim Str名称 As String = AColumn_有料サービス.課金名称
				' Short names are padded with full- and half-width spaces to a similar width, and
				' names of six or more characters are cut to six.
				If Len(Str名称) = 1 Then
					Str名称 = "　　 " & Str名称 & " 　　"
				ElseIf Len(Str名称) = 2 Then
					Str名称 = "　　" & Str名称 & "　　"
				ElseIf Len(Str名称) = 3 Then
					Str名称 = "　 " & Str名称 & " 　"
				ElseIf Len(Str名称) = 4 Then
					Str名称 = "　" & Str名称 & "　"
				ElseIf Len(Str名称) = 5 Then
					Str名称 = " " & Str名称 & " "
				Else
					Str名称 = Mid(Str名称, 1, 6)
				End If

				Me.mLabelカラム名称List(i - Me.mカラム開始Index).Text = "［" & Str名称 & "］"

				' The tooltip price shows, for user-specified pricing, the default amount or a
				' note that it must be set; for other pricing it shows the amount for the month
				' with -1 passed as the day count.
				Dim A料金計算単位Str As String = " 単価："
				If 0 < InStr(AColumn_有料サービス.料金計算単位, cデータ_登録_有料サービス.en料金計算単位.指定.ToString) Then
					If AColumn_有料サービス.初期値あり Then
						A料金計算単位Str &= "初期値(" & Format(AColumn_有料サービス.デフォルト金額, "##,##0") & "円)"
					Else
						A料金計算単位Str &= "(設定必要)"
					End If
				Else
					A料金計算単位Str &= "(" & Format(AColumn_有料サービス._金額_日数調整後(Option基準年月, -1), "##,##0") & "円)"
				End If

				Dim AMemoStr As String = ""
				If PropIni.IsDebug_小規模多機能版で毎月繰り返しの居住サービスに対応済み Then
					If AColumn_有料サービス.前月から複写の対象とする OrElse AColumn_有料サービス.日単位の翌月以降への一括複写対象とする Then
						If fc.Is小規模多機能版_認証済み Then
							AMemoStr = "【一括展開で作成】"
						End If
					End If

				End If
				.ToolTip1.SetToolTip(Me.mLabelカラム名称List(i - Me.mカラム開始Index), "コード：(" & AColumn_有料サービス.課金コード & ") " & AColumn_有料サービス._p利用者請求書用課金名称 & vbCr & "課金単位：" & AColumn_有料サービス._p課金単位.ToString & "  " & AMemoStr & vbCr & "料金計算単位：" & AColumn_有料サービス._p料金計算単位.ToString & A料金計算単位Str)

				'Me.m一行当りの項目数には、家賃分も含めて計上されていることに注意
				If i - Me.mカラム開始Index = Me.mLabelカラム名称List.Length - 1 Then Exit For
			Next

			' i is offset + 5 after an early exit, or the column count when the list ran out. With
			' 8 columns and offset 0, i = 5 < 7 enables next; at offset 2, i = 7 disables it.
			.Button1.Enabled = 0 < Me.mカラム開始Index
			.Button2.Enabled = i < Me.mカラム_有料サービス_リスト.Count - 1

			' A bulk button is shown only for an existing column whose pricing is fixed.
			For Icnt = 0 To Me.m一括設定ボタンList.Length - 1
				Dim Aアイテム_選択Error対策 As cデータ_登録_有料サービス = Nothing
				If Me.mカラム開始Index + Icnt < Me.mカラム_有料サービス_リスト.Count Then
					Aアイテム_選択Error対策 = Me.mカラム_有料サービス_リスト(Me.mカラム開始Index + Icnt)
				End If
				Me.m一括設定ボタンList(Icnt).Visible = If(Aアイテム_選択Error対策 Is Nothing OrElse Aアイテム_選択Error対策._p料金計算単位 <> cデータ_登録_有料サービス.en料金計算単位.固定, False, True)
			Next
			'--------------------------
			Dim AログAB As Integer = 0
			Dim A総計 As Integer = 0
			Dim A件数 As Integer = 0
			Dim A全件数 As Integer = 0
			Dim A件数List(Me.m一行当りの項目数 - 1) As Integer
			Dim A金額List(A件数List.Length - 1) As Integer
			For Each 全利用者 As c一覧表示_データクラス In Me.m全利用者_居住利用リスト
				AログAB += 全利用者.居住利用_家賃
				For i = 0 To A件数List.Length - 1
					' Stops for a row with fewer entries than the column index.
					If i + mカラム開始Index >= 全利用者.居住利用_有料サービス_リスト.Count Then Exit For
					If 0 < 全利用者.居住利用_有料サービス_リスト(mカラム開始Index + i).個数 Then
						A件数List(i) += 1
						A金額List(i) += 全利用者.居住利用_有料サービス_リスト(mカラム開始Index + i)._金額
					End If
				Next
				Dim n月単位の計 As Integer = cデータ_居住利用.Calc合計金額(全利用者.居住利用_有料サービス_リスト)
				If n月単位の計 <> 0 Then A件数 += 1
				A総計 += n月単位の計
				A全件数 += 全利用者.居住利用_行全体の合計金額
			Next
			' Labels past the last column are blanked, and negative amounts are shown in dark red.
			For i = 0 To Me.mLabelカラム件数List.Length - 1
				If i + mカラム開始Index >= Me.mカラム_有料サービス_リスト.Count Then
					Me.mLabelカラム件数List(i).Text = ""
					Me.mLabelカラム金額List(i).Text = ""
				Else
					Me.mLabelカラム件数List(i).Text = "計 " & A件数List(i) & " 件"
					Me.mLabelカラム金額List(i).Text = "\" & Format(A金額List(i), "##,##0")
					Me.mLabelカラム金額List(i).ForeColor = Color.Black
					If A金額List(i) < 0 Then Me.mLabelカラム金額List(i).ForeColor = Color.FromArgb(192, 0, 0)

				End If
			Next
			.Label11.Text = "計 " & A件数 & " 件"
			.Label16.Text = "\" & Format(A総計, "##,##0")
			.Label16.ForeColor = Color.Black
			If A総計 < 0 Then .Label16.ForeColor = Color.FromArgb(192, 0, 0)
			.Label15.Text = "\" & Format(A全件数, "##,##0")
			.Label15.ForeColor = Color.Black
			If A全件数 < 0 Then .Label15.ForeColor = Color.FromArgb(192, 0, 0)
			'----------------------------


			If Me.mDummyList Is Nothing = False Then
				.My一覧SelectListコントロール付き1._ShowAllButton(False)
				クライアントForm.Controls.Remove(Me.mDummyList)
				Me.mDummyList = Nothing
			End If

			.My一覧SelectListコントロール付き1.Refresh()
			' Printing is enabled only while the list has items.
			.btn印刷.Enabled = 0 < .My一覧SelectListコントロール付き1.My一覧SelectList1.Items.Count
		End With
	End Sub
	''' <summary>
	''' Flags the entry and the screen as changed, then rebuilds the display item of that row and
	''' replaces it in the list at the same index. With is画面更新あり False the repaint and the totals
	''' are left for a later call.
	''' </summary>
	Private Sub set更新情報(ByVal iData As cデータ_居住利用, ByVal データ絶対位置_Index As Integer, Optional ByVal is画面更新あり As Boolean = True)
		iData.Is更新あり = True
		Me.IsUpdate = True
		Dim aData As c一覧表示_データクラス = Me.m全利用者_居住利用リスト(データ絶対位置_Index)

		' The display item is keyed by the user's key, like the items made by Display1行分.
		Dim acd一覧ComboData As New c一覧ComboData(False, "", "  ", aData.利用者キャッシュデータ.PK_Key)
		acd一覧ComboData.表示テキスト情報 = New List(Of cComboData.ComboTextItem)
		行データ作成_一覧設定(acd一覧ComboData, aData)
		Me.クライアントForm.My一覧SelectListコントロール付き1.My一覧SelectList1.ListUpd(acd一覧ComboData, データ絶対位置_Index)

		If is画面更新あり Then
			Me.クライアントForm.My一覧SelectListコントロール付き1.My一覧SelectList1.Refresh()
			Me.refresh画面()    'set更新情報
		End If

	End Sub

	''' <summary>
	''' Fills a cell's combo button for the given row and screen column. The mode of the items
	''' depends on whether the column is rent, fixed-price or user-priced, and the button is left
	''' untouched when there are no rows, no such entry or no charge code.
	''' </summary>
	Private Sub クライアントForm_MyRequestボタン情報初期化(ByVal cmbButton As MyComboButton, ByVal データ絶対位置_Index As Integer, ByVal カラムIndex As Integer)
		If Me.m全利用者_居住利用リスト Is Nothing Then Exit Sub
		If Me.m全利用者_居住利用リスト.Count = 0 Then
			Exit Sub
		End If

		カラムIndex += mカラム開始Index
		If カラムIndex >= m全利用者_居住利用リスト(データ絶対位置_Index).居住利用_有料サービス_リスト.Count Then
			'家賃設定されていない人
			Exit Sub
		End If

		Dim A居住サービス As cデータ_居住利用 = Me.m全利用者_居住利用リスト(データ絶対位置_Index).居住利用_有料サービス_リスト(カラムIndex)

		Dim Aデータ As c一覧表示_データクラス = Me.m全利用者_居住利用リスト(データ絶対位置_Index)
		Dim AColumn_有料サービス As cデータ_登録_有料サービス = Me.mカラム_有料サービス_リスト(カラムIndex)
		If "" = AColumn_有料サービス.課金コード Then Exit Sub

		With cmbButton
			.Enabled = True
			._MyIs非選択状態なし = False
			._MyIsクリックのトグル条件に非選択状態あり = True
			._My非選択時_文字列 = "----"
			' The tag joins billing unit and pricing unit as text; the click handlers search it
			' for "固定", "指定" and "随時" to decide what to do.
			._MyTag = AColumn_有料サービス._p課金単位.ToString & "/" & AColumn_有料サービス._p料金計算単位.ToString
			.SelectedIndex = -1

			.Items.Clear()
			' Rent has one item, the current amount with key "amount*1", and no unselected state;
			' it is selected when the count is positive.
			If AColumn_有料サービス._Is家賃 Then
				._MyIs非選択状態なし = True
				Dim A単価 As Integer = A居住サービス._金額
				Dim St As String = "\" & Format(A単価, "##,##0")

				'家賃は例外的で、単価は個数が１でない場合の計算抜き。
				.Items.Add(New cComboData(St, A単価 & "*" & 1))
				If 0 < A居住サービス.個数 Then .SelectedIndex = 0
			ElseIf 0 < InStr(._MyTag, cデータ_登録_有料サービス.en料金計算単位.固定.ToString) Then
				Dim St As String = ""
				Dim A表示項目単価 As Integer = AColumn_有料サービス._金額_日数調整後(fc.d日付関係.西暦YM_Int2Date月末(A居住サービス.対象年月), A居住サービス.居住日数)

				' For on-demand items with a visible price the list holds counts 1 to 制限個数, each
				' keyed "price*n". If the stored count exceeds the limit, the second item shows
				' that count and the loop stops. Example: limit 5, count 8, price 1,000 gives
				' "\1,000" and "\1,000 * 8", with index 1 selected.
				If 0 < InStr(cmbButton._MyTag, cデータ_登録_有料サービス.en課金単位.随時.ToString) AndAlso AColumn_有料サービス.金額を表示しない = False Then
					For i As Integer = 1 To dlg利用管理詳細設定.制限個数
						St = "\" & Format(A表示項目単価, "##,##0")
						If 1 = i Then
							.Items.Add(New cComboData(St, A表示項目単価 & "*" & i))
						Else
							If A居住サービス.個数 > dlg利用管理詳細設定.制限個数 Then
								'最終用追加．（同じ単価で）固定選択前の個数が制限以上の場合
								Dim ASpace As String = " * "
								' The separator tightens to "*" when the digits of price and count
								' total eight or more, for example 1000000 and 12.
								If 8 <= Len("" & A表示項目単価) + Len("" & A居住サービス.個数) Then
									ASpace = "*"
								End If
								.Items.Add(New cComboData(St & ASpace & A居住サービス.個数, A表示項目単価 & "*" & A居住サービス.個数))
								.SelectedIndex = i - 1
								Exit For

							End If
							.Items.Add(New cComboData(St & " * " & i, A表示項目単価 & "*" & i))
						End If
						If i = A居住サービス.個数 Then
							.SelectedIndex = i - 1
						End If
					Next

				Else
					' Otherwise there is one item: "該当" when the amount is hidden, or the price
					' with the day count in brackets when days are positive.
					If AColumn_有料サービス.金額を表示しない Then
						St = "該当"
					Else
						If 0 < mAdo.Null2Int(A居住サービス.居住日数) Then
							St = "\" & Format(A表示項目単価, "##,##0") & "(" & A居住サービス.居住日数 & ")"
						Else
							St = "\" & Format(A表示項目単価, "##,##0")
						End If

					End If
					.Items.Add(New cComboData(St, A表示項目単価 & "*" & 1))
					If 0 < A居住サービス.個数 Then .SelectedIndex = 0
				End If
			Else
				' User-priced: the price is the stored unit price when the count is positive, else
				' the default amount when there is one; with neither it stays at Integer.MinValue
				' and no price items are added.
				Dim A単価2 As Integer = -1
				Dim A今月金額 As Integer = Integer.MinValue
				Dim St As String = "0"

				If 0 < A居住サービス.個数 Then
					A今月金額 = A居住サービス.単価
					A単価2 = 0
				Else
					If AColumn_有料サービス.初期値あり Then
						A今月金額 = AColumn_有料サービス.デフォルト金額
					End If
				End If

				If AColumn_有料サービス.金額を表示しない = False AndAlso 0 < InStr(cmbButton._MyTag, cデータ_登録_有料サービス.en課金単位.随時.ToString) AndAlso mAdo.isNullInt(A今月金額) = False Then
					For i As Integer = 1 To dlg利用管理詳細設定.制限個数
						St = "\" & Format(A今月金額, "##,##0")

						If 1 = i Then
							.Items.Add(New cComboData(St, A今月金額 & "*" & i))
						Else
							If A居住サービス.個数 > dlg利用管理詳細設定.制限個数 Then
								'最終用追加．（同じ単価で）固定選択前の個数が制限以上の場合
								Dim ASpace3 As String = " * "
								If 8 <= Len("" & A今月金額) + Len("" & A居住サービス.個数) Then
									ASpace3 = "*"
								End If
								.Items.Add(New cComboData(St & ASpace3 & A居住サービス.個数, A今月金額 & "*" & A居住サービス.個数))
								.SelectedIndex = i - 1
								Exit For
							End If

							.Items.Add(New cComboData(St & " * " & i, A今月金額 & "*" & i))
						End If
						If i = A居住サービス.個数 Then
							.SelectedIndex = i - 1
						End If

					Next
				Else
					If mAdo.isNullInt(A今月金額) = False Then
						St = "\" & Format(A今月金額, "##,##0")
						.Items.Add(New cComboData(St, A今月金額 & "*" & 1))
						If 0 < A居住サービス.個数 Then .SelectedIndex = 0
					Else
					End If

				End If

				'----------------------------------------------------------

				.Items.Add(New cComboData("直接入力", CInt(0) & "*" & 1))

			End If
		End With
	End Sub

	''' <summary>
	''' Handles a cell choice before the button applies it. A popup selection is written straight
	''' into the entry and ends here unless it needs a price; other clicks, and selections without a
	''' price, go to the detail dialog.
	''' </summary>
	Private Sub クライアントForm_MyButtonClicking(ByVal sender As MyComboButton, ByVal i絶対位置_Index As Integer, ByVal cd As cComboData, ByVal カラムidx As Integer, ByRef isCancel As Boolean)
		カラムidx += mカラム開始Index

		Dim Aum As cデータ_居住利用 = Me.m全利用者_居住利用リスト(i絶対位置_Index).居住利用_有料サービス_リスト(カラムidx)
		Dim Aデータ As c一覧表示_データクラス = Me.m全利用者_居住利用リスト(i絶対位置_Index)

		If sender.Isポップアップメニューのクリック動作 Then
			Dim Bコメント終了 As Boolean = False
			' The "----" item arrives as Nothing and sets the count to 0.
			If cd Is Nothing Then
				'ComboListの[----]が選択された
				Aum.個数 = 0
			Else
				' The key is "price*count". ReDim Preserve makes sure a second element exists, and
				' the count is at least 1.
				Dim a回数金額() As String = Split(cd.内部キー, "*")
				ReDim Preserve a回数金額(1)

				Dim A選択された個数 As Integer = Math.Max(1, fc.ToInt(a回数金額(1), False))
				Dim A単価 As Integer = CInt(a回数金額(0))
				If cd.内部キー = "" Then
					'空：（削除のことだから,表示更新OK,更新情報セットOK)
					A選択された個数 = 0
				Else

					' A positive price becomes the unit price. Price 0 (direct entry) on
					' user-specified pricing keeps the current count and asks for the dialog.
					If A単価 > 0 Then
						Aum.単価 = A単価
					Else
						'直接入力
						If 0 < InStr(Aum.料金計算単位, "指定") Then
							Bコメント終了 = True
							A選択された個数 = Aum.個数
						End If
					End If
				End If
				Aum.個数 = A選択された個数
				' A unit price still at 0 after the selection also sends the user to the dialog.
				If Aum.単価 = 0 Then
					Bコメント終了 = True
				End If
			End If

			If Bコメント終了 = False Then
				Exit Sub
			End If
		Else
		End If

		Dim AColumn_有料サービス As cデータ_登録_有料サービス = Me.mカラム_有料サービス_リスト(カラムidx)

		' A fixed-price column with a hidden amount needs no dialog.
		If 0 < InStr(sender._MyTag, "固定") AndAlso AColumn_有料サービス.金額を表示しない Then

		ElseIf 0 < InStr(sender._MyTag, "指定") OrElse 0 < InStr(sender._MyTag, "随時") Then    '高齢者住宅 または　（指定もしくは月単位） または　（固定かつ指定もしくは(月単位で随時フラグON）

			' The dialog is set up through members accessed on the class dlg利用管理詳細設定, and then an
			' instance of it is shown.
			Dim frm As New dlg利用管理詳細設定()

			dlg利用管理詳細設定.見出し = "氏名："
			dlg利用管理詳細設定.見出し内容 = Aum.氏名
			dlg利用管理詳細設定.見出し表示色 = Color.Green
			dlg利用管理詳細設定.課金名称 = AColumn_有料サービス.課金コード & " " & AColumn_有料サービス.課金名称
			dlg利用管理詳細設定.Is削除ボタン_無効 = AColumn_有料サービス._Is家賃

			' The amount is read-only for fixed pricing, and the count can be edited only for
			' on-demand items whose price is shown.
			dlg利用管理詳細設定.Is金額_入力不可 = 0 < InStr(sender._MyTag, "固定")
			dlg利用管理詳細設定.Is個数_入力不可 = If(0 <> InStr(sender._MyTag, "随時") AndAlso AColumn_有料サービス.金額を表示しない = False, False, True)
			dlg利用管理詳細設定.金額 = Aum.単価

			' Fixed pricing shows the prorated amount; a zero unit price shows the default amount
			' when one exists, else 0.
			If dlg利用管理詳細設定.Is金額_入力不可 = True Then
				dlg利用管理詳細設定.金額 = AColumn_有料サービス._金額_日数調整後(fc.d日付関係.西暦YM_Int2Date月末(Aum.対象年月), Aum.居住日数)
			ElseIf Aum.単価 = 0 Then
				dlg利用管理詳細設定.金額 = 0
				If AColumn_有料サービス.初期値あり Then
					dlg利用管理詳細設定.金額 = AColumn_有料サービス.デフォルト金額
				End If
			End If


			dlg利用管理詳細設定.個数 = Aum.個数
			dlg利用管理詳細設定.コメント = Aum.コメント

			Dim ARet As DialogResult = frm.ShowDialog(クライアントForm)
			frm.Dispose()
			' Cancel leaves the entry unchanged and cancels the button's own action.
			If ARet = DialogResult.Cancel Then
				isCancel = True
				Exit Sub
			End If
			If dlg利用管理詳細設定.Is削除 Then
				Aum.個数 = 0
				If cd Is Nothing Then
					isCancel = False
				Else
					isCancel = True
				End If
			Else
				Aum.単価 = dlg利用管理詳細設定.金額
				Aum.個数 = dlg利用管理詳細設定.個数
				Aum.コメント = dlg利用管理詳細設定.コメント
			End If
			' The change is recorded and the row rebuilt, after which isCancel is set to True on
			' this path.
			Me.set更新情報(Aum, i絶対位置_Index, True)
			'通常の場合
			isCancel = True

		End If
	End Sub

	''' <summary>
	''' Answers a cell's value request. Without rows or without an entry it returns Nothing; for the
	''' rent column it may set Nothing depending on how the room record covers the month, and
	''' otherwise it leaves value as passed.
	''' </summary>
	Private Sub クライアントForm_MyRequestボタン値(ByRef value As Object, ByVal データ絶対位置_Index As Integer, ByVal カラムIndex As Integer, ByVal ctl As Control)

		If Me.m全利用者_居住利用リスト Is Nothing Then value = Nothing : Exit Sub
		If Me.m全利用者_居住利用リスト.Count = 0 Then value = Nothing : Exit Sub
		カラムIndex += mカラム開始Index
		If カラムIndex >= m全利用者_居住利用リスト(データ絶対位置_Index).居住利用_有料サービス_リスト.Count Then
			'家賃設定されていない人
			value = Nothing : Exit Sub
		End If

		If mカラム_有料サービス_リスト(カラムIndex)._Is家賃 Then
			Dim A利用者_基本Key As String = Me.m全利用者_居住利用リスト(データ絶対位置_Index).内部キー_FK_利用者
			Dim A計算判定開始日 As Date = fc.d日付関係.月初(Me.画面_基準年月)
			Dim A計算判定終了日 As Date = fc.d日付関係.月末(Me.画面_基準年月)
			' The room record is looked up at the start of the month, and at the end of the month
			' when none is found at the start.
			Dim A部屋情報_最終 As cデータ_予約情報 = Me.m居住情報.Find利用者_部屋情報データ(A利用者_基本Key, A計算判定開始日)
			If A部屋情報_最終 Is Nothing Then
				A部屋情報_最終 = Me.m居住情報.Find利用者_部屋情報データ(A利用者_基本Key, A計算判定終了日)
			End If
			If A部屋情報_最終 IsNot Nothing Then
				' A record starting this month gives Nothing only when it starts on day 1 and
				' lasts to the month end. One ending this month gives Nothing only when it ends on
				' the last day and started by the month start. One starting and ending in other
				' months gives Nothing.
				If fc.d日付関係.西暦YM_Int(A計算判定開始日) = fc.d日付関係.西暦YM_Int(A部屋情報_最終.開始日) Then
					'前月の最終が今月の前月の場合のみ、家賃は無効である
					If 1 = fc.d日付関係.日付D_Int(A部屋情報_最終.開始日) AndAlso A計算判定終了日 <= A部屋情報_最終.終了日 Then
						'有効
						value = Nothing
					Else
					End If
				ElseIf fc.d日付関係.西暦YM_Int(A計算判定終了日) = fc.d日付関係.西暦YM_Int(A部屋情報_最終.終了日) Then
					If fc.d日付関係.日付D_Int(fc.d日付関係.月末(A部屋情報_最終.終了日)) = fc.d日付関係.日付D_Int(A部屋情報_最終.終了日) AndAlso fc.d日付関係.西暦YMD(A部屋情報_最終.開始日) <= fc.d日付関係.西暦YMD(A計算判定開始日) Then
						'有効
						value = Nothing
					Else
					End If
				Else
					'月間の入居中かどうか。
					value = Nothing
				End If
			Else
				'家賃取り込み用の実データなし
			End If

		End If
	End Sub

	''' <summary>
	''' After a cell click, a fixed-price column gets count 0 when nothing is selected, or at least
	''' 1 when an item is selected. Every column is then recorded and redrawn.
	''' </summary>
	Private Sub クライアントForm_MyButtonClick(ByVal sender As Object, ByVal データ絶対位置_Index As Integer, ByVal cd As cComboData, ByVal カラムIndex As Integer)
		カラムIndex += mカラム開始Index
		Dim A利用者キャッシュ As c一覧表示_データクラス = Me.m全利用者_居住利用リスト(データ絶対位置_Index)

		Dim A利用者ログ As cデータ_居住利用 = Me.m全利用者_居住利用リスト(データ絶対位置_Index).居住利用_有料サービス_リスト(カラムIndex)
		Dim Aボタン As MyComboButton = DirectCast(sender, MyComboButton)

		If 0 < InStr(Aボタン._MyTag, "固定") Then
			If Aボタン.SelectedItem Is Nothing Then
				A利用者ログ.個数 = 0
			Else
				Dim str As String = Aボタン.SelectedItem.内部キー
				A利用者ログ.個数 = Math.Max(A利用者ログ.個数, 1)
			End If
		Else

		End If
		Me.set更新情報(A利用者ログ, データ絶対位置_Index, True)


		Exit Sub

	End Sub
	''' <summary>
	''' Builds the display item for one row. A row without user data gets a blank item keyed " ".
	''' </summary>
	Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)

		cd = New c一覧ComboData(False, "", "  ", " ")

		If id.利用者キャッシュデータ Is Nothing Then Exit Sub
		cd = New c一覧ComboData(False, "", "  ", id.利用者キャッシュデータ.PK_Key)
		cd.表示テキスト情報 = New List(Of cComboData.ComboTextItem)

		Me.行データ作成_一覧設定(cd, id)
	End Sub
	''' <summary>
	''' Draws one list row as text items at fixed pixel positions held in cap: the name, the room or
	''' service text, rent on the monthly page, the services sum and the row total.
	''' </summary>
	Private Sub 行データ作成_一覧設定(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
		'利用者名
		Dim wColor As Color = Color.Black

		'居室といっても利用者名に決まっている。
		Dim sama As String = ""
		Dim A基本Color As Color = wColor
		Dim cap As Integer = 2
		' Users whose insurance card is for prevention get the prevention text colour for their
		' name.
		If id.被保険者証データ.IsYobo Then wColor = PropIni.Get介護予防_文字色

		Create表示項目(cd, fc.s文字関係.Mid_半角文字数指定(id.Dis利用者名, 13, False), cap, wColor, False, False, 9)
		Dim sColor As Color = A基本Color
		'------------------------------------------------------------
		If mIs全エディション_ただし高齢者住宅版を除く Then
			'サービス提供モード
			cap = 90
			Dim str As String = id.居住利用_居室情報
			If Run.PageNo = 1 Then
				str = Replace(Replace(str, "(", ""), ")", "")
				str = Replace(Replace(str, "［", ""), "］", "")

				Dim TABStr As String = Mid(str, 1, 1)
				If TABStr = vbTab Then
					cap -= 6
					Create表示項目(cd, "■", cap, PropIni.SS_FaceColor(17, en.定義_透明度.不透明, False), False, False, 9)
					Dim Ret As String = ""
					For i As Integer = 1 To Len(str)
						If TABStr <> Mid(str, i, 1) Then
							Ret &= Mid(str, i, 1)
						End If
					Next
					str = Ret
				End If
				cap = 95
				str = fc.s文字関係.Mid_半角文字数指定(str, 18, True)
				Create表示項目(cd, fc.s文字関係.Mid_半角文字数指定(str, 18, False), cap, sColor, False, False, 9)
			ElseIf Run.PageNo = 0 Then
				' The monthly page shows the use count in a fixed three-character field followed
				' by " 回" instead of the service text.
				Dim TABStr As String = Mid(str, 1, 1)
				If TABStr = vbTab Then
					str = Mid(str, 2)
				End If
				str = "   " & fc.s文字関係.To文字列_半角文字数桁固定(CStr(id.表示用_利用回数), 3, False) & " 回"
				Create表示項目(cd, fc.s文字関係.Mid_半角文字数指定(str, 18, False), cap, sColor, False, False, 9)
			End If
		Else
			'居住モード
			If Run.PageNo = 1 Then
				Dim aスケジュール情報 As cデータ_利用者_スケジュール情報.cスケジュール情報 = Me.m居住情報.Find利用者(id.利用者キャッシュデータ.PK_Key, CType(id.居住利用_対象年月日 & " 00:00:01", Date), False, False)
				If aスケジュール情報.Is外出 Then
					sColor = Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
				ElseIf aスケジュール情報.Is外泊 Then
					sColor = Color.FromArgb(CType(192, Byte), CType(0, Byte), CType(0, Byte))
				End If
			End If
			cap = 90
			Create表示項目(cd, fc.s文字関係.Mid_半角文字数指定(id.居住利用_居室情報, 18, False), cap, sColor, False, False, 9)
		End If
		'-----------------------------------------------------------------
		'家賃
		If Run.PageNo = 0 Then
			cap = 257
			' Rent is drawn only on the monthly page and only when positive, right-aligned at 257.
			If 0 < id.居住利用_家賃 Then show金額_右寄せ(cd, id.居住利用_家賃, cap, A基本Color, False)
		End If

		'各サービスの計
		Dim A月単位計 As Integer = cデータ_居住利用.Calc合計金額(id.居住利用_有料サービス_リスト)
		cap = 820
		show金額_右寄せ(cd, A月単位計, cap, A基本Color, True)

		'行全体の合計
		cap = 912
		show金額_右寄せ(cd, id.居住利用_行全体の合計金額, cap, A基本Color, True)
	End Sub
	''' <summary>
	''' Draws the formatted amount one character at a time from the last to the first, stepping 7 px
	''' left from the given right edge, so amounts line up on the right. "\1,200" puts "0" at 820
	''' and "\" at 785.
	''' </summary>
	Private Sub show金額_右寄せ(ByVal cd As c一覧ComboData, ByVal kingaku As Integer, ByVal left As Integer, ByVal wColor As Color, ByVal is太字 As Boolean)
		Dim dwidth As Integer = 7
		Dim str As String = "\" & Format(kingaku, "##,##0")
		Dim i As Integer
		For i = Len(str) To 1 Step -1
			Create表示項目(cd, Mid(str, i, 1), left, wColor, is太字, False, 9)
			left = left - dwidth
		Next
	End Sub

	''' <summary>
	''' Pads with spaces and keeps the last eight characters, so "\12,345" becomes "  \12,345";
	''' longer texts lose their leading characters.
	''' </summary>
	Private Function edit金額(ByVal kingaku As Integer) As String
		Return Right("        " & "\" & Format(kingaku, "##,##0"), 8)
	End Function

#Region "保存処理"
	''' <summary>
	''' Sorts every cached entry, whatever its service type, that is flagged as changed: no update
	''' key with a positive count means add, no key with count 0 is ignored, a key with a positive
	''' count means change, and a key with count 0 means delete. The database is written only when
	''' one of the lists is non-empty.
	''' </summary>
	Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean

		'-------------------------------------
		Dim R As Boolean = False

		Me.m追加リスト = New List(Of cデータ_居住利用)
		Me.m削除リスト = New List(Of cデータ_居住利用)
		Me.m変更リスト = New List(Of cデータ_居住利用)
		For Each cash As cCashData In cデータ_居住利用.CashList_居住利用一覧用リスト.Sort_フリガナ(cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象)

			Dim データ As cデータ_居住利用 = DirectCast(cash.mData, cデータ_居住利用)

			With データ
				If .Is更新あり Then
					If .更新キー = "" Then
						'新規
						If 0 < .個数 Then
							'追加
							データ.設定画面ID = "1"
							Me.m追加リスト.Add(データ)
						Else
							'追加予定の形だけだった場合は無視
							Continue For
						End If
					ElseIf 0 < .個数 Then
						'変更
						データ.設定画面ID = "1"
						Me.m変更リスト.Add(データ)
					Else
						'削除
						Me.m削除リスト.Add(データ)
					End If
				End If
			End With

		Next


		If 0 < Me.m追加リスト.Count OrElse 0 < Me.m変更リスト.Count OrElse 0 < Me.m削除リスト.Count Then
			Using New cWaitカーソル(クライアントForm, True)
				' The database write runs through the locked update helper with dbUpdateProc as
				' its callback, under a wait cursor.
				R = fc.AdoObj_Upd.LockありのDB更新(AddressOf dbUpdateProc)
			End Using
		Else
			R = True
		End If

		' Change flags, the copy list and IsUpdate are reset only on success, so a failed save
		' keeps the edits pending.
		If R Then
			cデータ_居住利用.Reset更新あり()
			Me.m日単位の翌月への複写あり_有料サービス_リスト.Clear()

			Me.IsUpdate = False
		End If
		Return R


	End Function

	''' <summary>
	''' Writes the three lists inside the locked update and returns False at the first entry that
	''' fails. Adds go through a recordset opened on rows with a null update key; changes and
	''' deletes select the rows whose update keys are in the list and match each row to its entry by
	''' key.
	''' </summary>
	Private Function dbUpdateProc(ByVal adoObj As cAdo) As Boolean

		Dim R As Boolean = False
		With adoObj
			'追加
			Dim data As cデータ_居住利用
			Dim Aデータベース主キー一覧_sqlString As cSqlString
			Dim B居住利用 As cデータ_居住利用
			Dim a更新キー As cAdo

			Dim Aデータ As cデータ_居住利用
			Dim Aデータベース主キー一覧_削除_sqlString As cSqlString
			Dim Aデータ_削除 As cデータ_居住利用
			Dim Aデータベース主キー_削除 As cAdo

			If Me.m追加リスト.Count > 0 Then
				.GetRs_Update(cデータ_居住利用._TBL名, "[更新キー] Is Null")
				For Each data In Me.m追加リスト
					If data.SaveData_Ado(adoObj, True) = False Then
						Return False
					End If
				Next

			End If
			If Me.m変更リスト.Count > 0 Then
				Aデータベース主キー一覧_sqlString = New cSqlString
				For Each B居住利用 In Me.m変更リスト
					Aデータベース主キー一覧_sqlString.Add(B居住利用.更新キー, "'", ",", "")
				Next

				For Each a更新キー In New SelectUpdate(cデータ_居住利用._TBL名, Aデータベース主キー一覧_sqlString.Text("更新キー", False, False), adoObj)
					Dim str As String = a更新キー.GetString("更新キー")

					For Each Aデータ In Me.m変更リスト
						If Aデータ.更新キー = str Then

							If Aデータ.SaveData_Ado(a更新キー, False) = False Then
								Return False
							End If
							' Only the first entry with the same key is saved for each selected
							' row.
							Exit For
						End If
					Next
				Next

			End If
			If Me.m削除リスト.Count > 0 Then
				Aデータベース主キー一覧_削除_sqlString = New cSqlString
				For Each Aデータ_削除 In Me.m削除リスト
					Aデータベース主キー一覧_削除_sqlString.Add(Aデータ_削除.更新キー, "'", ",", "")		'重複項目アリ
				Next

				For Each Aデータベース主キー_削除 In New SelectUpdate(cデータ_居住利用._TBL名, Aデータベース主キー一覧_削除_sqlString.Text("更新キー", False, False), adoObj)
					Dim A取得したDB内の主キー As String = Aデータベース主キー_削除.GetString("更新キー")

					For Each Aデータ_削除1 As cデータ_居住利用 In Me.m削除リスト
						If Aデータ_削除1.更新キー = A取得したDB内の主キー Then
							If Aデータ_削除1.DeleteData_Ado(Aデータベース主キー_削除) = False Then
								Return False
							End If
							Exit For
						End If
					Next
				Next
			End If
			' Deleted entries have no row any more, so clearing their key makes a later positive
			' count be saved as an add.
			For Each A As cデータ_居住利用 In Me.m削除リスト
				'更新キーを消さないと、
				A.更新キー = ""
			Next
			R = True
		End With


		Return R
	End Function

#End Region

	''' <summary>
	''' Any change in the form's visibility hides the shared category list.
	''' </summary>
	Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
		If Me.クライアントForm Is Nothing Then Exit Sub
		Me.カテゴリ別共通リスト_非表示()
	End Sub
	''' <summary>
	''' Returns the base class result unchanged.
	''' </summary>
	Public Overrides Function Is条件_一致(ByVal id As c一覧表示_データクラス) As Boolean
		Dim R As Boolean = MyBase.Is条件_一致(id)
		If R Then
		End If

		Return R
	End Function

	''' <summary>
	''' Either check box reloads the list through the month handler, with the month combo as sender.
	''' </summary>
	Private Sub クライアントForm_chk実績がある利用者のみ表示Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		With CType(sender, CheckBox)
		End With
		With Me.クライアントForm
		End With

		Me.クライアントForm_cmb基準年月Click(Me.クライアントForm.cmb基準年月, EventArgs.Empty)	'対象年月変更で実態の作成、画面表示更新
	End Sub

	''' <summary>
	''' A service type change passes through the same unsaved-edits check, and the outcome is
	''' returned through isCancel.
	''' </summary>
	Private Sub クライアントForm_btnサービス種類Clicking(ByVal sender As Object, ByRef isCancel As Boolean)
		Me.カテゴリ別共通リスト_Clicking(isCancel)

		If isCancel Then
		Else
		End If
	End Sub

	''' <summary>
	''' A new service type changes the column set, so the offset goes back to the first column
	''' before the rebuild.
	''' </summary>
	Private Sub クライアントForm_btnサービス種類Click(ByVal sender As Object, ByVal e As System.EventArgs)

		If Me.mIsIgnoreEvent Then Exit Sub

		'////////////////////取得処理
		Using New cWaitカーソル(クライアントForm, True)
			mカラム開始Index = 0 '先頭までもどる
			Me.createRiyosyaList()

			Me.Reload画面上のリスト(True)
			Me.refresh画面()
		End Using
		Me.mIsIgnoreEvent = False
	End Sub


	''' <summary>
	''' Opens the monthly expansion dialog after making sure there is something to expand and that
	''' unsaved edits are saved first, then reloads the screen.
	''' </summary>
	Private Sub クライアントForm_btn前月からの一括複写Click(ByVal sender As Object, ByVal e As EventArgs)

		Dim A表示対象 As Boolean = False
		Dim A有料_List As List(Of cデータ_登録_有料サービス) = cデータ_登録_有料サービス.SortedList(cデータ_登録_有料サービス.enサービス種類による絞込み.無指定と高齢者住宅, False)
		If fc.Isサービス提供モード Then
			A有料_List = cデータ_登録_有料サービス.SortedList(cデータ_登録_有料サービス.enサービス種類による絞込み.無指定と介護保険サービス種類, False)
		End If

		For Each 有料 As cデータ_登録_有料サービス In A有料_List
			' Looks for at least one service marked for copying from the previous month or for
			' daily copying into later months.
			If 有料.前月から複写の対象とする OrElse 有料.日単位の翌月以降への一括複写対象とする Then
				A表示対象 = True
				Exit For
			End If
		Next
		If A表示対象 = False Then
			If Me.mIs全エディション_ただし高齢者住宅版を除く Then
				MsgBox("一括展開用の" & xConst.Get居住サービス_名称() & "が存在しません。", MsgBoxStyle.Information)
				Exit Sub
			End If
		End If
		' Unsaved edits are saved first; a user cancel or a save error stops the expansion.
		If Me.IsUpdate Then
			Me.Click_保存ボタン(Nothing, e)
			If Me.mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザがキャンセル OrElse Me.mClick保存ボタン_ステータス = en.保存ボタン_ステータス.エラーによる失敗 Then
				Exit Sub
			End If
			Me.IsUpdate = False
		End If


		Dim frm As New dスケジュールの一括月展開_居住サービスのみ()

		frm.対象年月YYYYMM_Int = fc.d日付関係.西暦YM_Int(Me.Option基準年月)
		frm.よみ = Me.Optionよみ

		frm.ShowDialog(クライアントForm)
		' After the dialog the base list is reset to all users and the screen restarted, which
		' reloads the rows for the month.
		Me.Make初期データリスト(mCashManager.mRiyosya)
		Me.クライアントForm_Myプログラム開始()




	End Sub
	''' <summary>
	''' Splits the columns into arrays of six for printing, with unused slots left as Nothing. With
	''' 8 columns the groups are 0-5 and 6-7 plus four empty slots; with 6 there is one full group,
	''' and with none one empty group.
	''' </summary>
	Public Shared Function GetカラムList(ByVal iカラム_有料サービス_リスト As List(Of cデータ_登録_有料サービス)) As List(Of cデータ_登録_有料サービス())
		Dim R As New List(Of cデータ_登録_有料サービス())

		Dim Adata() As cデータ_登録_有料サービス = New cデータ_登録_有料サービス(5) {}
		Dim カウンタ As Integer = 0
		If iカラム_有料サービス_リスト.Count < 6 Then
			For i As Integer = 0 To iカラム_有料サービス_リスト.Count - 1
				Adata(i) = iカラム_有料サービス_リスト(i)
			Next
			R.Add(Adata)
		Else
			For i As Integer = 0 To iカラム_有料サービス_リスト.Count - 1
				Adata(カウンタ) = iカラム_有料サービス_リスト(i)
				カウンタ += 1
				' A group is closed when it reaches six items or at the last column; the i <> 0
				' test only matters for index 0, where the counter cannot be six yet.
				If i <> 0 AndAlso (カウンタ = 6 Or i = iカラム_有料サービス_リスト.Count - 1) Then
					'カラム数以上のときは、
					'最後のデータ、
					'カウンタがカラムMAX なら、追加
					R.Add(Adata)
					Adata = New cデータ_登録_有料サービス(5) {}
					カウンタ = 0
				End If

			Next
		End If
		Return R
	End Function
	''' <summary>
	''' Prints one set of pages per group of six columns. Each set repeats all rows, starting a new
	''' header every 33 rows (at rows 33, 66, …), and ends with a footer of totals.
	''' </summary>
	Public Overrides Function InvokePrintData() As Boolean
		If Not MyBase.InvokePrintData() Then Exit Function
		Dim R As Boolean

		Dim A印刷プレビュー As New c印刷プレビュー(en.印刷_方向.よこ, "付帯サービス一覧表")

		Dim Aカラムデータ_有料List As List(Of cデータ_登録_有料サービス())
		Aカラムデータ_有料List = New List(Of cデータ_登録_有料サービス())
		Aカラムデータ_有料List = Me.GetカラムList(Me.mカラム_有料サービス_リスト)

		m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
		Dim ALine As New List(Of c印刷_Cell)

		Dim RefTop As Integer = 0

		Dim PageNo As Integer = 1
		Dim Page_holz_No As Integer = 1
		' Print column widths shared by header, body and footer; the header and the body use them
		' for the same columns.
		wid居住者名 = 250
		wid居室情報 = 450
		wid課金 = 250
		wid月単位計 = 250
		wid当月請求合計 = 300
		For i As Integer = 0 To Aカラムデータ_有料List.Count - 1

			ALine = New List(Of c印刷_Cell)
			RefTop = 0
			Page_holz_No = 1
			Me.PrintHeader(ALine, Aカラムデータ_有料List(i), RefTop, Page_holz_No, PageNo, Aカラムデータ_有料List.Count)
			m印刷処理.PrintDataListOfList.Add(ALine)
			For idx As Integer = 0 To Me.m全利用者_居住利用リスト.Count - 1
				If idx <> 0 AndAlso idx Mod 33 = 0 Then

					ALine = New List(Of c印刷_Cell)
					RefTop = 0
					Page_holz_No += 1
					Me.PrintHeader(ALine, Aカラムデータ_有料List(i), RefTop, Page_holz_No, PageNo, Aカラムデータ_有料List.Count)

					m印刷処理.PrintDataListOfList.Add(ALine)
				End If
				Me.PrintBody(ALine, Aカラムデータ_有料List(i), Me.m全利用者_居住利用リスト(idx), idx, RefTop)
			Next
			Me.PrintFooter(ALine, Aカラムデータ_有料List(i), RefTop, Page_holz_No, PageNo, Aカラムデータ_有料List.Count)
			PageNo += 1

		Next
		' Previews every collected page, from 0 to the last one added.
		A印刷プレビュー.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
		R = True
		Return R
	End Function
	Private wid居住者名 As Integer
	Private wid居室情報 As Integer
	Private wid課金 As Integer
	Private wid月単位計 As Integer
	Private wid当月請求合計 As Integer
	''' <summary>
	''' Adds the title, page number, date and page-mode lines, then the column header row for one
	''' group, and leaves RefTop at the bottom of the header row for the first body line.
	''' </summary>
	Private Sub PrintHeader(ByVal pdList As List(Of c印刷_Cell), _
	 ByVal aカラムList() As cデータ_登録_有料サービス, _
	 ByRef RefTop As Integer, _
	 ByVal PageNo As Integer, _
	 ByVal Page_holz_No As Integer, _
	 ByVal Page_holz_cnt As Integer _
   )

		Dim PgWidth As Integer = m印刷処理.PrintableSize.Width
		Dim ACell1 As New c印刷_Cell
		pdList.Add(ACell1)
		With ACell1
			.NoFrame = True
			.Text1 = "利用料金一覧表"
			.FontName = "ＭＳ ゴシック"
			.Fontsize = 14
			.TextAlignH = en.印刷セル_テキスト印刷位置.センター
			.TextAlignV = en.印刷セル_テキスト印刷位置.センター
			.left = 0
			.top = 50
			.width = PgWidth
			.height = 50
		End With
		Dim Aページ番号Cell As c印刷_Cell = ACell1.CellCopy(pdList, en.印刷セル_コピー方向.下)
		With Aページ番号Cell
			.Fontsize = 10
			.top = 1700

			.NoFrame = True
			.Text1 = "P " & PageNo
			If Page_holz_cnt <> 0 Then
				.Text1 &= " - " & Page_holz_No
			End If

			.TextAlignH = en.印刷セル_テキスト印刷位置.センター
			.width = m印刷処理.PrintableSize.Width
		End With
		'-----------------------
		'対象年月
		ACell1 = ACell1.CellCopy(pdList, en.印刷セル_コピー方向.下)
		With ACell1

			.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
			.Fontsize = 10
			' The date line shows the year-month on the monthly page and the full date on the
			' daily page, both in the Japanese era.
			If Run.PageNo = 0 Then
				.Text1 = fc.d日付関係.和暦YM(Me.画面_基準年月, False)
			Else
				.Text1 = fc.d日付関係.和暦YMD(Me.画面_基準年月, False)
			End If
			.width = 250
			.height = 70
		End With
		ACell1 = ACell1.CellCopy(pdList, en.印刷セル_コピー方向.下)
		'-----------------------
		With ACell1
			If Run.PageNo = 0 Then
				.Text1 = "月単位設定（全利用者）"
			Else
				.Text1 = "日単位設定（全利用者）"
			End If

			.height = 70
		End With
		'-----------------------
		ACell1 = ACell1.CellCopy(pdList, en.印刷セル_コピー方向.下)
		With ACell1
			.NoFrame = False
			.TextAlignH = en.印刷セル_テキスト印刷位置.センター
			If fc.Is居住モード Then
				.Text1 = "居住者名"
			Else
				.Text1 = "利用者名"
			End If

			.width = wid居住者名

			.height = 50
		End With
		RefTop = ACell1.top + ACell1.height
		'-----------------------------------------------------------------------
		ACell1 = ACell1.CellCopy(pdList, en.印刷セル_コピー方向.右)
		With ACell1
			If fc.Is小規模多機能版_認証済み Then
				If Run.PageNo = 0 Then
					.Text1 = "利用回数"
				Else
					.Text1 = "サービス"
				End If
			ElseIf fc.Is居住モード Then
				.Text1 = "居室情報"
			Else
				If Run.PageNo = 0 Then
					.Text1 = "利用回数"
				Else
					.Text1 = " サービス"
					.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
					' When the company has an office for type 17 or 67, a small overlaid cell is
					' added; its ■ note text is set only on the daily page.
					If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(17) OrElse "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(67) Then
						Dim cntRow As c印刷_Cell = ACell1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
						With cntRow
							.FontSet(6, "ＭＳ ゴシック", False)
							.NoFrame = True
							If Run.PageNo = 1 Then
								.Text1 = "　※■は福祉用具です。"
							End If

							.left += CInt(ACell1.width / 3) * 2
						End With
					End If
				End If
			End If
			.width = wid居室情報
		End With
		'-----------------------------------------------------------------------
		For Each Acolumn_有料 As cデータ_登録_有料サービス In aカラムList
			If Acolumn_有料 Is Nothing Then
				Acolumn_有料 = New cデータ_登録_有料サービス
			End If

			ACell1 = ACell1.CellCopy(pdList, en.印刷セル_コピー方向.右)
			With ACell1
				.Text1 = Acolumn_有料.課金名称

				.width = wid課金
			End With
		Next
		'-----------------------
		ACell1 = ACell1.CellCopy(pdList, en.印刷セル_コピー方向.右)
		With ACell1

			If Run.PageNo = 0 Then
				.Text1 = "月単位計"
			Else
				.Text1 = "日／随時合計"
			End If

			.width = wid月単位計
		End With
		'-----------------------
		ACell1 = ACell1.CellCopy(pdList, en.印刷セル_コピー方向.右)
		With ACell1

			.Text1 = "当月請求合計"

			.width = wid当月請求合計
		End With

	End Sub
	''' <summary>
	''' Prints one user row: name, room or use count or service text, one cell per column of the
	''' group, the services sum and the row total, with even rows on a light grey background.
	''' </summary>
	Private Sub PrintBody(ByVal pdList As List(Of c印刷_Cell), ByVal aカラムList() As cデータ_登録_有料サービス, ByVal cr As c一覧表示_データクラス, ByVal GyoNo As Integer, ByRef RefTop As Integer)
		Dim ACell1 As New c印刷_Cell
		pdList.Add(ACell1)
		With ACell1
			.NoFrame = False
			.Text1 = cr.利用者キャッシュデータ.simei
			.FontName = "ＭＳ ゴシック"
			.Fontsize = 9
			.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
			.TextAlignV = en.印刷セル_テキスト印刷位置.センター
			.left = 0
			.top = RefTop
			.width = wid居住者名
			.height = 40
			If GyoNo Mod 2 = 0 Then
				.BackColor = Color.FromArgb(CType(244, Byte), CType(244, Byte), CType(244, Byte))
			Else
				.BackColor = Color.White
			End If
		End With
		RefTop = ACell1.top + ACell1.height
		ACell1 = ACell1.CellCopy(pdList, en.印刷セル_コピー方向.右)
		With ACell1
			.FontName = "ＭＳ ゴシック"
			.Fontsize = 8
			If fc.Is小規模多機能版_認証済み AndAlso Run.PageNo = 0 Then
				.Text1 = cr.表示用_利用回数.ToString & " 回"
				.TextAlignH = en.印刷セル_テキスト印刷位置.センター
			ElseIf fc.Is居住モード Then
				.Text1 = cr.居住利用_居室情報
			Else
				If Run.PageNo = 0 Then
					.Text1 = cr.表示用_利用回数.ToString & " 回"
					.TextAlignH = en.印刷セル_テキスト印刷位置.センター
				Else
					Dim str As String = cr.居住利用_居室情報
					Dim StrForColor As String = ""
					' A leading tab prints as a grey ■ over the start of the cell; brackets and
					' parentheses are removed and the text is cut to 28 half-width characters.
					If vbTab = Mid(str, 1, 1) Then
						StrForColor = "■"
						str = Mid(str, 2)
					End If
					str = "　" & str
					str = Replace(Replace(Replace(Replace(str, "［", ""), "］", ""), "(", ""), ")", "")
					.Text1 = fc.s文字関係.Mid_半角文字数指定(str, 28, True)
					If "" <> StrForColor Then
						Dim cntRow As c印刷_Cell = ACell1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
						With cntRow
							.NoFrame = True
							.FontColor = Color.FromArgb(CType(160, Byte), CType(160, Byte), CType(160, Byte))
							.Text1 = StrForColor
							.width = 0
						End With
					End If
				End If
			End If
			.width = wid居室情報
		End With
		'-----------------------
		Dim i As Integer
		For i = 0 To aカラムList.Length - 1
			' An empty slot is replaced in the shared array itself, so the footer and later rows
			' see the same empty definition.
			If aカラムList(i) Is Nothing Then
				aカラムList(i) = New cデータ_登録_有料サービス
			End If

			ACell1 = ACell1.CellCopy(pdList, en.印刷セル_コピー方向.右)
			With ACell1
				For Each Acolumn_有料 As cデータ_居住利用 In cr.居住利用_有料サービス_リスト
					If aカラムList(i).課金コード = Acolumn_有料.課金コード Then

						' A count above 1 prints as unit price × count; a count of 1 prints the
						' amount, plus the days lived in brackets when a daily rate is set and
						' days are positive.
						If 0 < Acolumn_有料.個数 Then
							If 1 < Acolumn_有料.個数 Then
								.Text1 = "\" & Format(Acolumn_有料.単価, "##,##0") & " × " & Acolumn_有料.個数
							Else

								.Text1 = "\" & Format(Acolumn_有料._金額, "##,##0")
								If Acolumn_有料._Is日割り単価_未設定 = False Then
									If 0 < Acolumn_有料.居住日数 Then
										.Text1 &= " (" & Acolumn_有料.居住日数 & ")"
									End If
								End If
							End If
						End If
					End If
				Next

				.Fontsize = 9
				.TextAlignH = en.印刷セル_テキスト印刷位置.センター
				.width = wid課金
			End With
		Next
		'-----------------------
		ACell1 = ACell1.CellCopy(pdList, en.印刷セル_コピー方向.右)
		With ACell1

			' The services sum is printed only when non-zero, while the row total is always
			' printed.
			If 0 <> cデータ_居住利用.Calc合計金額(cr.居住利用_有料サービス_リスト) Then
				.Text1 = "\" & Format(cデータ_居住利用.Calc合計金額(cr.居住利用_有料サービス_リスト), "##,##0")
			End If

			.width = wid月単位計
		End With
		'-----------------------
		ACell1 = ACell1.CellCopy(pdList, en.印刷セル_コピー方向.右)
		With ACell1


			.Text1 = "\" & Format(cr.居住利用_行全体の合計金額, "##,##0")

			.width = wid当月請求合計
		End With
	End Sub
	''' <summary>
	''' Prints the row count, per-column counts and sums of entries with positive counts, and the
	''' overall counts and sums for all rows.
	''' </summary>
	Private Sub PrintFooter(ByVal pdList As List(Of c印刷_Cell), ByVal aカラムList() As cデータ_登録_有料サービス, ByRef RefTop As Integer, ByVal PageNo As Integer, ByVal Page_holz_No As Integer, ByVal Page_holz_cnt As Integer)
		Dim ACell1 As New c印刷_Cell
		pdList.Add(ACell1)
		With ACell1
			.NoFrame = False
			.Text1 = "表示件数：" & Me.m全利用者_居住利用リスト.Count & " 件"
			.FontName = "ＭＳ ゴシック"
			.Fontsize = 9
			.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
			.TextAlignV = en.印刷セル_テキスト印刷位置.センター
			.left = 0
			.top = RefTop
			.width = wid居住者名 + wid居室情報
			.height = 80
		End With

		If fc.Is居住モード Then
		Else
			' The ■ note line is added only outside residence mode when an office exists for type
			' 17 or 67, and its text only on the daily page.
			If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(17) OrElse "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(67) Then
				Dim cntRow As c印刷_Cell = ACell1.CellCopy(pdList, en.印刷セル_コピー方向.下)
				With cntRow
					.NoFrame = True
					.left = ACell1.left
					.FontSet(7, "ＭＳ ゴシック", False)
					If Run.PageNo = 1 Then
						.Text1 = "※■は福祉用具です。"
					End If
				End With
			End If
		End If
		'-----------------------
		For i As Integer = 0 To aカラムList.Length - 1
			If aカラムList(i) Is Nothing Then
				aカラムList(i) = New cデータ_登録_有料サービス
			End If
			Dim MtotalNum As Integer = 0
			Dim TotalNum As Integer = 0
			For Each cntCash As c一覧表示_データクラス In Me.m全利用者_居住利用リスト
				For Each CntLog As cデータ_居住利用 In cntCash.居住利用_有料サービス_リスト
					If aカラムList(i).課金コード = CntLog.課金コード And 0 < CntLog.個数 Then
						MtotalNum += CntLog._金額
						TotalNum += 1
					End If
				Next
			Next

			ACell1 = ACell1.CellCopy(pdList, en.印刷セル_コピー方向.右)
			With ACell1
				If 0 < TotalNum Then
					.Text1 = "計" & fc.s文字関係.To文字列_半角文字数桁固定(CStr(TotalNum), 3, False) & " 件"
				End If

				.TextAlignH = en.印刷セル_テキスト印刷位置.センター

				.width = wid課金
				.height = 40
			End With
			Dim cntRow As c印刷_Cell = ACell1.CellCopy(pdList, en.印刷セル_コピー方向.下)
			With cntRow
				If 0 <> MtotalNum Then
					.Text1 = "\" & Format(MtotalNum, "##,##0")
				End If
			End With
		Next
		'-----------------------
		Dim Num As Integer = 0 '総件数
		Dim Mnum As Integer = 0
		Dim anum As Integer = 0
		For Each aCashData As c一覧表示_データクラス In Me.m全利用者_居住利用リスト
			If 0 <> cデータ_居住利用.Calc合計金額(aCashData.居住利用_有料サービス_リスト) Then
				Num += 1
			End If
			Mnum += cデータ_居住利用.Calc合計金額(aCashData.居住利用_有料サービス_リスト)
			anum += aCashData.居住利用_行全体の合計金額
		Next
		ACell1 = ACell1.CellCopy(pdList, en.印刷セル_コピー方向.右)
		With ACell1
			.Text1 = "計" & fc.s文字関係.To文字列_半角文字数桁固定(CStr(Num), 3, False) & " 件"
			.width = wid月単位計
		End With
		Dim cntRow2 As c印刷_Cell = ACell1.CellCopy(pdList, en.印刷セル_コピー方向.下)
		With cntRow2
			If 0 <> Mnum Then
				.Text1 = "\" & Format(Mnum, "##,##0")
			End If
		End With
		'-----------------------
		ACell1 = ACell1.CellCopy(pdList, en.印刷セル_コピー方向.右)
		With ACell1
			.Text1 = "\" & Format(anum, "##,##0")
			.height = 80
			.width = wid当月請求合計
		End With
	End Sub

	Public Class c一行_項目
	End Class

	'--------------------
	Private Class cソート_居室情報登録順
		Implements System.Collections.Generic.IComparer(Of c一覧表示_データクラス)

		''' <summary>
		''' Nothing sorts before any row; otherwise rows order by 居住利用_表示用通番 ascending, and equal
		''' numbers compare as 0.
		''' </summary>
		Public Function Compare(ByVal x As c一覧表示_データクラス, ByVal y As c一覧表示_データクラス) As Integer Implements System.Collections.Generic.IComparer(Of c一覧表示_データクラス).Compare
			If x Is Nothing AndAlso y Is Nothing Then Return 0
			If Not x Is Nothing AndAlso y Is Nothing Then Return 1
			If x Is Nothing AndAlso Not y Is Nothing Then Return -1

			If x.居住利用_表示用通番 < y.居住利用_表示用通番 Then
				Return -1
			ElseIf x.居住利用_表示用通番 > y.居住利用_表示用通番 Then
				Return 1
			Else
				Return 0
			End If

		End Function
	End Class


End Class
