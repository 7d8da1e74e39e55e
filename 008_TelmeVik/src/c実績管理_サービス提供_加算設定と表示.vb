' Partial class that drives a screen for setting and showing additions and reductions on service
' records, listing users by service type and printing monthly summaries. The constructor builds
' the form, connects every button, combo box and list event to handlers, lays out the service-type
' and page buttons, and loads the user list before events are let through. The fixed table of
' options per service type supplies combo entries and sets printed column widths.
' PrintFooter月別表示利用者毎 uses totals that other members fill, and サービス日付String turns a service's
' start and end into display text.
Partial Public Class c実績管理_サービス提供_加算設定と表示
	Inherits c一覧表示_基本クラス

	''' <summary>
	''' Total page count for the listing.
	''' </summary>
	Private m全体ページ数 As Integer = 0
	Private m画面_Is居宅 As Boolean = True
	Private m対象日数合計件数 As Integer = 0

	Private m対象月合計金額 As Integer = 0
	Private m対象月合計件数 As Integer = 0

	''' <summary>
	''' Set to 6 here, but the constructor lowers it to 5 before this value is passed to the
	''' page-button object.
	''' </summary>
	Private m一行当りのボタン数 As Integer = 6
	''' <summary>
	''' The form is created when the instance is created, so every property below can read its
	''' controls straight away.
	''' </summary>
	Private クライアントForm As New f実績管理_サービス提供_加減算設定

	''' <summary>
	''' Twelve codes, in the same order as the twelve service-type buttons built in the constructor;
	''' 71 and 99 also appear in the preventive list.
	''' </summary>
	Private m居宅_サービスList As Integer() = New Integer() {11, 12, 13, 14, 15, 16, 17, 31, 72, 71, 73, 99}
	Private m予防_サービスList As Integer() = New Integer() {61, 62, 63, 64, 65, 66, 67, 34, 74, 71, 75, 99}

	''' <summary>
	''' Twenty-four rows of display text and key pairs. The codes inside the keys show that rows 0
	''' to 11 follow the order of m居宅_サービスList and rows 12 to 23 follow m予防_サービスList. A Nothing row
	''' is a service type with no options. Keys starting 対象_XX_ or 対象_通所_ are shared across several
	''' rows.
	''' </summary>
	Private mサービス種類別加減算List()() As cComboData = New cComboData(23)() {
													  New cComboData() {New cComboData("２人訪問", "対象_11_二人訪問"), New cComboData("緊急時訪問加算", "対象_11_緊急時訪問加算"), New cComboData("初回加算", "対象_11_初回加算"), New cComboData("中山間利用者", "対象_XX_中山間地域利用者加算")},
													  New cComboData() {New cComboData("介護職員３人", "対象_12_介護職員3人"), New cComboData("部分浴", "対象_12_清拭又は部分浴"), New cComboData("中山間利用者", "対象_XX_中山間地域利用者加算")},
													  New cComboData() {New cComboData("資格者区分", "対象_13_資格者区分"), New cComboData("複数名訪問", "対象_13_二人訪問"), New cComboData("中山間利用者", "対象_XX_中山間地域利用者加算")},
													  New cComboData() {New cComboData("短期集中リハ", "対象_14_短期集中"), New cComboData("中山間利用者", "対象_XX_中山間地域利用者加算")},
													  New cComboData() {New cComboData("入浴介助", "対象_通所_入浴"), New cComboData("個別機能訓練", "対象_15_機能訓練"), New cComboData("若年性認知受入", "対象_XX_若年性認知症利用者受入加算"), New cComboData("栄養改善", "対象_通所_栄養改善サービス"), New cComboData("口腔機能向上", "対象_通所_口腔機能向上"), New cComboData("中山間利用者", "対象_XX_中山間地域利用者加算")},
													  New cComboData() {New cComboData("入浴介助", "対象_通所_入浴"), New cComboData("リハ・マネジメント", "対象_16_リハビリマネジメント"), New cComboData("短期集中リハ", "対象_16_短期集中リハ"), New cComboData("個別リハビリ", "対象_16_個別リハ"), New cComboData("認知短期集中リハ", "対象_16_認知症短期集中"), New cComboData("若年性認知受入", "対象_XX_若年性認知症利用者受入加算"), New cComboData("栄養改善", "対象_通所_栄養改善サービス"), New cComboData("口腔機能向上", "対象_通所_口腔機能向上"), New cComboData("療法士体制強化", "対象_16_療法士体制強化"), New cComboData("中山間利用者", "対象_XX_中山間地域利用者加算")},
													  Nothing,
													  New cComboData() {New cComboData("情報提供なし", "対象_3X_療養管理_情報未提供減算"), New cComboData("薬学的管理指導", "対象_3X_療養管理_薬学的管理指導")} _
													  , New cComboData() {New cComboData("入浴介助", "対象_通所_入浴"), New cComboData("個別機能訓練", "対象_7X_機能訓練"), New cComboData("若年性認知受入", "対象_XX_若年性認知症利用者受入加算"), New cComboData("栄養改善", "対象_通所_栄養改善サービス"), New cComboData("口腔機能向上", "対象_通所_口腔機能向上")} _
													  , New cComboData() {New cComboData("３級ヘルパー", "対象_11_3級ヘルパ"), New cComboData("２４時間対応", "対象_71_夜間訪問_２４時間通報対応加算")} _
													  , New cComboData() {New cComboData("認知症", "対象_73_認知症"), New cComboData("事業開始支援", "対象_7X_事業開始支援"), New cComboData("過少サービス減算", "対象_7X_過少サービス"), New cComboData("看護職員配置", "対象_73_看護職員配置")} _
													  , Nothing _
													  , New cComboData() {New cComboData("初回加算", "対象_11_初回加算"), New cComboData("中山間利用者", "対象_XX_中山間地域利用者加算")} _
													  , New cComboData() {New cComboData("介護職員２人", "対象_62_介護職員２人"), New cComboData("部分浴", "対象_12_清拭又は部分浴"), New cComboData("中山間利用者", "対象_XX_中山間地域利用者加算")} _
													  , New cComboData() {New cComboData("資格者区分", "対象_13_資格者区分"), New cComboData("複数名訪問", "対象_13_二人訪問"), New cComboData("中山間利用者", "対象_XX_中山間地域利用者加算")} _
													  , New cComboData() {New cComboData("短期集中リハ", "対象_64_集中リハビリ"), New cComboData("中山間利用者", "対象_XX_中山間地域利用者加算")} _
													  , New cComboData() {New cComboData("アクティビティ", "対象_65_アクティビティ"), New cComboData("運動器機能向上", "対象_6X_運動器機能"), New cComboData("栄養改善", "対象_6X_栄養改善"), New cComboData("口腔機能向上", "対象_6X_口腔機能向上"), New cComboData("若年性認知受入", "対象_XX_若年性認知症利用者受入加算"), New cComboData("中山間利用者", "対象_XX_中山間地域利用者加算")} _
													  , New cComboData() {New cComboData("運動器機能向上", "対象_6X_運動器機能"), New cComboData("栄養改善", "対象_6X_栄養改善"), New cComboData("口腔機能向上", "対象_6X_口腔機能向上"), New cComboData("若年性認知受入", "対象_XX_若年性認知症利用者受入加算"), New cComboData("中山間利用者", "対象_XX_中山間地域利用者加算")} _
													  , Nothing _
													  , New cComboData() {New cComboData("情報提供なし", "対象_3X_療養管理_情報未提供減算"), New cComboData("薬学的管理指導", "対象_3X_療養管理_薬学的管理指導")} _
													  , New cComboData() {New cComboData("入浴介助", "対象_通所_入浴"), New cComboData("個別機能訓練", "対象_7X_機能訓練"), New cComboData("若年性認知受入", "対象_XX_若年性認知症利用者受入加算"), New cComboData("栄養改善", "対象_通所_栄養改善サービス"), New cComboData("口腔機能向上", "対象_通所_口腔機能向上")} _
													  , Nothing _
													  , New cComboData() {New cComboData("事業開始支援", "対象_7X_事業開始支援"), New cComboData("過少サービス減算", "対象_7X_過少サービス")} _
													  , Nothing
													 }

	''' <summary>
	''' Six slots.
	''' </summary>
	Private m選択済み_加減算List() As String = New String(5) {} '右に並んでいる　加算設定済みのサービス()
	''' <summary>
	''' Starts at -1, before any user row has been picked.
	''' </summary>
	Private m選択中利用者_行番号 As Integer = -1
	''' <summary>
	''' Declared with upper bound 31, so it holds 32 entries with indexes 0 to 31.
	''' </summary>
	Private m月別表示_日付毎用List(31) As c一覧_実績_加減算_月別表示_日付毎用

	''' <summary>
	''' This is the object returned by Getデータ_基本; the constructor gives it a new GUID update key.
	''' </summary>
	Private mData As New cデータ_付帯サービス_ダミー

	''' <summary>
	''' Both per-user lists start as zero-length arrays rather than Nothing, so Length is 0 before
	''' any data is loaded.
	''' </summary>
	Private m利用者日付別_全利用者List() As c一覧_実績_加減算_日付別 = New c一覧_実績_加減算_日付別(-1) {}
	Private m利用者日付別_画面表示用List() As c一覧_実績_加減算_日付別 = New c一覧_実績_加減算_日付別(-1) {}

	Private m更新_月間DBリスト As New List(Of c月間DB_データ)
	Private m削除_提供票_月間DBリスト As New List(Of c月間DB_データ)
	Private m加減算件数List() As Integer = New Integer(-1) {}

	''' <summary>
	''' Adds the per-user total block to PrintDataList below RefTop. It draws a double rule, then an
	''' upper row of totals and a lower row of averages, then one cell per addition count. Each cell
	''' is copied from the previous one and placed beside or below it.
	''' </summary>
	Private Sub PrintFooter月別表示利用者毎(ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer, ByVal サービス件数 As Integer)
		' 利用者合計行
		Dim cell As New c印刷_Cell()
		PrintDataList.Add(cell)

		With cell
			.AttrLine = True
			.top = RefTop
			.width = PrintWidth
			.height = 0
		End With
		' Copying the rule in the same position and then moving it down 4 units draws two parallel
		' lines.
		cell = cell.CellCopy(cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
		With cell
			.top = .top + 4
		End With

		cell = cell.CellCopy(cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With cell
			.AttrLine = False
			.NoFrame = True
			.left = 80
			.height = 45
			.width = wid利用者名
			.FontBold = True
			.TextAlignH = en.印刷セル_テキスト印刷位置.センター
			.Text1 = "上段：延べ"
		End With

		Dim cell下 As c印刷_Cell = cell.CellCopy(cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With cell下
			.Text1 = "下段：平均"
		End With

		cell = cell.CellCopy(cell, PrintDataList, en.印刷セル_コピー方向.右, 1)


		With cell
			.width = 200
			' Worked example: a total of 125 prints as "125 件", and the lower row divides it by
			' サービス件数.
			.Text1 = Format(m月別表示日付毎_合計利用回数, "##,##0") & " 件"
		End With
		cell下 = cell.CellCopy(cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With cell下
			' With 125 and 10, 12.5 rounds to even and becomes 12. A zero サービス件数 makes the
			' quotient infinite or NaN, and CType then throws OverflowException.
			.Text1 = CType(m月別表示日付毎_合計利用回数 / サービス件数, Integer) & " 件"
		End With

		cell = cell.CellCopy(cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With cell
			.Text1 = Format(m月別表示日付毎_合計件数, "##,##0") & " 件"
		End With
		cell下 = cell.CellCopy(cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With cell下
			.Text1 = CType(m月別表示日付毎_合計件数 / サービス件数, Integer) & " 件"
		End With

		' The combo number picks the row of mサービス種類別加減算List whose option count sets the column
		' width below.
		Dim cmb_no As Integer = GetコンボボックスNo(Selectedサービス種類)
		For i = 0 To UBound(a加算毎件数) ' 適用な加算項目が一つもない場合にも 1 が戻るので判定してはいけない
			cell = cell.CellCopy(cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
			With cell
				' A zero count leaves the cell blank instead of printing "計 0 件".
				If a加算毎件数(i) <> 0 Then
					.Text1 = "計 " & a加算毎件数(i) & " 件"
				Else
					.Text1 = ""
				End If
				.TextAlignH = en.印刷セル_テキスト印刷位置.センター
				' Only the first addition cell gets an explicit width: the space left of the
				' printable width divided among the row's options.
				If i = 0 Then
					Dim startLeft As Integer = 0
					Select Case Selectedサービス種類
						' On the first page, types 13, 14, 16 and 64 reserve one extra share.
						' Example: printable width 1100, left 400 and 4 options give 175, or 140
						' with the extra share.
						Case 13, 14, 16, 64
							If 0 = mPageNo Then
								startLeft = 1
							End If
					End Select
					.width = CInt((m印刷処理.PrintableSize.Width - .left) / (mサービス種類別加減算List(cmb_no).Length + startLeft))
				End If
			End With
		Next
		' A one-unit-wide, right-aligned cell anchored at PrintWidth carries the footnote on the
		' line below.
		cell = cell.CellCopy(cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With cell
			.left = PrintWidth
			.width = 1
			.TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
			.Text1 = "※加減算オプション合計件数"
		End With
	End Sub

	''' <summary>
	''' Builds the time or date text for one service line; only the two flags choose the format.
	''' </summary>
	Private Function サービス日付String(ByVal サービスコード As String, ByVal StartDate As Date, ByVal EndDate As Date, _
									  Optional ByVal is福祉用具 As Boolean = False, Optional ByVal is通院乗降 As Boolean = False) As String
		' Welfare equipment shows a day range such as "3日 ～ 20日", built from the day parts of the
		' two dates.
		If is福祉用具 = True Then
			Return fc.d日付関係.日付D(StartDate) & "日 ～ " & fc.d日付関係.日付D(EndDate) & "日"
		Else
			' For 通院乗降 only the start time is shown; every other service shows "start-end" as
			' hours and minutes.
			If is通院乗降 = True Then
				Return fc.d日付関係.時間HM(StartDate, False)
			Else
				Return fc.d日付関係.時間HM(StartDate, False) & "-" & fc.d日付関係.時間HM(EndDate, False)
			End If
		End If
	End Function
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
			Return クライアントForm.My一覧SelectList_日常業務_付帯1.My一覧SelectList1
		End Get
	End Property
	''' <summary>
	''' No separate 居宅 or 予防 button is given to the base class; the constructor wires the form's own
	''' MyBtn居宅 and MyBtn予防 directly.
	''' </summary>
	Public Overrides ReadOnly Property 画面_居宅ボタン() As MyButton
		Get
			Return Nothing
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_予防ボタン() As MyButton
		Get
			Return Nothing
		End Get
	End Property

	Public Overrides Property 画面_基準年月 As DateTime
		Get
			Return Option基準年月
		End Get
		Set(ByVal value As DateTime)
			' A null date is ignored, so the previous base month stays in place.
			If mAdo.isNullDate(value) = False Then
				Option基準年月 = value
			End If
		End Set
	End Property

	Public Overrides Function Getデータ_基本() As cデータ_基本
		Return mData
	End Function

	''' <summary>
	''' Builds and wires the form, then loads the first user list. The wait cursor is shown until
	''' the Using block ends.
	''' </summary>
	Public Sub New()
		' This must come before mページボタン is created, because that call takes the current value.
		m一行当りのボタン数 = 5
		With Me
		' Each instance gets a fresh GUID as its update key.
		mData.更新キー = (Guid.NewGuid).ToString
		Run.クライアントForm = クライアントForm
		Run.クライアントFormLoadCompeted = True
		mスケジュールの更新方法 = enスケジュール更新方法.なし

		Using waitCursor As New cWaitカーソル(クライアントForm, True)
			With クライアントForm
				Try
					' This flag stays raised for the whole setup and is lowered only after the
					' user list and the other-date display are built.
					mIsIgnoreEvent = True
					mPageNo = Run.PageNo

					' In the authenticated small-scale multi-function edition, the all-users
					' button is relabelled as a monthly setting and the per-user base-month button
					' is hidden.
					If fc.Is小規模多機能版_認証済み Then
						.btn日付別設定_全利用者._My文字列 = "月別設定（全利用者）"
						.btn利用者別設定_基準年月.Visible = False
					End If

					AddHandler .btn保存.Click, AddressOf Click_保存ボタン
					AddHandler .btn印刷.Click, AddressOf Click_印刷ボタン
					AddHandler .date対象年月日._MyTextChanged, AddressOf クライアントForm_date対象年月日Click
					AddHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_cmb基準年月Click

					AddHandler .MyBtn居宅._MyClicking, AddressOf 利用者リストForm_居宅予防ボタン_Clicking
					AddHandler .MyBtn予防._MyClicking, AddressOf 利用者リストForm_居宅予防ボタン_Clicking

					AddHandler .MyBtn居宅._MyClick, AddressOf クライアントForm_btn居宅_予防Click
					AddHandler .MyBtn予防._MyClick, AddressOf クライアントForm_btn居宅_予防Click

					AddHandler .btn日付別設定_全利用者._MyClick, AddressOf クライアントForm_btn画面遷移Click
					AddHandler .btn利用者別設定_基準年月._MyClick, AddressOf クライアントForm_btn画面遷移Click
					AddHandler .btn月別表示_日付毎._MyClick, AddressOf クライアントForm_btn画面遷移Click
					AddHandler .btn月別表示_利用者毎._MyClick, AddressOf クライアントForm_btn画面遷移Click

					AddHandler .My一覧SelectList_日常業務_付帯1._MyポップアップメニューClicking, AddressOf クライアントForm_My一覧_加減算該当ボタン_MyポップアップメニューClicking
					AddHandler .My一覧SelectList_日常業務_付帯1._MyポップアップメニューClick, AddressOf クライアントForm_My一覧_加減算_MyポップアップメニューClick

					AddHandler .My一覧SelectList_日常業務_付帯1._MyButtonClick, AddressOf クライアントForm_My一覧_加減算_ButtonClick
					AddHandler .My一覧SelectList_日常業務_付帯1._MyPost付帯サービスボタン_該当情報, AddressOf クライアントForm_My一覧_加減算_キャプション決定
					AddHandler .My一覧SelectList_日常業務_付帯1.My一覧SelectList1._MyListDoubleClick, AddressOf クライアントForm_My一覧リスト_MyListDoubleClick
					AddHandler .My一覧SelectList_日常業務_付帯1.My一覧SelectList1._MyListClick, AddressOf クライアントForm_My一覧リスト_MyListClick
					AddHandler .My一覧SelectList_日常業務_付帯1._My呼び出し元からポップアップメニュー文字列の取得, AddressOf クライアントForm_ポップアップメニュー文字列の返却

					' The type-99 button gets its own green colours but stays hidden.
					With .btn種類_99
						._My通常_表面色 = Color.FromArgb(198, 227, 162)
						._My通常_左上枠色 = Color.FromArgb(225, 240, 206)
						._My通常_右下枠色 = Color.FromArgb(85, 124, 37)
						.Visible = False
					End With

					' Button order matches the code order in m居宅_サービスList, so index i on both
					' sides refers to the same service position.
					Dim btnサービスList() As MyButton = {.btn訪問介護11, .btn訪問入浴12, .btn訪問看護13, .btn訪問リハ14, .btn通所介護15, .btn通所リハ16, .btn福祉用具17, .btn療養管理31, .btn認知通所72, .btn夜間訪問71, .btn種類_73, .btn種類_99}

					' 複数ボタン共通部分
					ReDim mサービス種類ボタンList(btnサービスList.Length - 1)

					For i As Integer = 0 To btnサービスList.Length - 1
						mサービス種類ボタンList(i) = btnサービスList(i)
						mサービス種類ボタンList(i)._MyIs選択状態 = False
						AddHandler mサービス種類ボタンList(i)._MyClicking, AddressOf クライアントForm_btnサービス種類Clicking
						AddHandler mサービス種類ボタンList(i)._MyClick, AddressOf クライアントForm_btnサービス種類Click
						' The focus colour comes from the last two characters of the button name.
						' Example: "btn訪問介護11" gives "11", and "btn種類_99" gives "99".
						mサービス種類ボタンList(i)._Myフォーカス_表面色 = PropIni.SS_FaceColorの薄くした色(fc.ToInt(Mid(mサービス種類ボタンList(i).Name, Len(mサービス種類ボタンList(i).Name) - 1), False), False)

					Next

					' The page buttons are 20 by 16 with a step of 23. One group of three sits at
					' left 317, 340 and 363, and another at 906, 929 and 952, all at top 144.
					Dim btn_hある As Integer = 20
					Dim btn_vある As Integer = 16
					Dim top_d基準座標 As Integer = 144
					Dim left_d基準座標 As Integer = 317
					Dim left_y基準座標 As Integer = 906

					mページボタン = New cV4_ページボタン(クライアントForm _
														 , left_d基準座標, top_d基準座標, btn_hある, btn_vある _
															, left_d基準座標 + (btn_hある + 3), top_d基準座標, btn_hある, btn_vある _
															, left_d基準座標 + ((btn_hある + 3) * 2), top_d基準座標, btn_hある, btn_vある _
														 , left_y基準座標, top_d基準座標, btn_hある, btn_vある _
															, left_y基準座標 + (btn_hある + 3), top_d基準座標, btn_hある, btn_vある _
															, left_y基準座標 + ((btn_hある + 3) * 2), top_d基準座標, btn_hある, btn_vある _
														  , m一行当りのボタン数, 0 _
														  , AddressOf Me.クライアントForm_btnページClick)

					' The remaining combo boxes, total labels and bulk-setting buttons are each
					' moved 50 units left to fill the gap left by the removed first column.
					Dim ずらす幅 As Integer = 50

					' Rightのプロパティを使用できず、サイズ変更においては参照されるので、適当なオブジェクトを使って親グループから削除する
					'   add時にTopも自動設定される
					.cmb加減算1.Parent.Controls.Remove(.cmb加減算1)
					' Five combo boxes remain; all share one SelectedIndexChanged handler.
					Dim cmblist() As ComboBox = {.cmb加減算2, .cmb加減算3, .cmb加減算4, .cmb加減算5, .cmb加減算6}

					ReDim mCmb加減算List(cmblist.Length - 1)

					For i As Integer = 0 To cmblist.Length - 1
						mCmb加減算List(i) = cmblist(i)
						mCmb加減算List(i).DropDownWidth = 200
						AddHandler mCmb加減算List(i).SelectedIndexChanged, AddressOf クライアントForm_cmb加減算Click
						mCmb加減算List(i).Left = mCmb加減算List(i).Left - ずらす幅
					Next

					' The same pattern applies to the total labels: the first is detached and the
					' other five are kept and shifted.
					.Label1.Parent.Controls.Remove(.Label1)
					Dim lb合計List() As Label = {.Label3, .Label6, .Label10, .Label11, .Label14}
					ReDim m合計件数List(lb合計List.Length - 1)
					For i As Integer = 0 To lb合計List.Length - 1
						m合計件数List(i) = lb合計List(i)
						m合計件数List(i).Left = m合計件数List(i).Left - ずらす幅
					Next

					' The same pattern applies to the bulk-setting buttons: the first is detached
					' and the other five share one Click handler.
					.btn一括設定1.Parent.Controls.Remove(.btn一括設定1)
					Dim 一括設定Btnlist() As Button = {.btn一括設定2, .btn一括設定3, .btn一括設定4, .btn一括設定5, .btn一括設定6}
					ReDim m一括設定ボタンList(一括設定Btnlist.Length - 1)
					For i As Integer = 0 To 一括設定Btnlist.Length - 1
						m一括設定ボタンList(i) = 一括設定Btnlist(i)
						AddHandler m一括設定ボタンList(i).Click, AddressOf クライアントForm_btn一括設定Click
						m一括設定ボタンList(i).Left = m一括設定ボタンList(i).Left - ずらす幅
					Next
					AddHandler .radio一括設定.CheckedChanged, AddressOf クライアントForm_radio一括関連Click
					AddHandler .radio一括解除.CheckedChanged, AddressOf クライアントForm_radio一括関連Click
					AddHandler .dateその他日付._MyTextChanged, AddressOf クライアントForm_dateその他日付Click

					initControls()

					' mIsIgnoreRenew stays raised while the user list is first built and the
					' other-date display is filled, then both flags are lowered together.
					mIsIgnoreRenew = True
					createRiyosyaList(True)

					showその他日付()

					mIsIgnoreRenew = False
					mIsIgnoreEvent = False
				Catch ex As Exception
					MsgBox("スケジュール実績 加算設定と表示 でエラー - " & ex.Message & vbCr & ex.StackTrace)
					If fc._IsDebug() Then Stop
				End Try
			End With

				' This runs after the Try block, so the welfare-equipment button is disabled even
				' when setup has reported an error.
				For Each btn As MyButton In mサービス種類ボタンList
					If クライアントForm.btn福祉用具17.Equals(btn) Then
						btn.Enabled = False
					End If
				Next

			End Using
		End With

	End Sub

End Class
