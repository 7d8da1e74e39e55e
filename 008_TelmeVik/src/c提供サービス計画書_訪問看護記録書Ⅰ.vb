''' <summary>
''' Runs the screen for visit-nursing record I. It builds its form, fills the vital-sign combos,
''' wires handlers, and copies record data between the form and mData through the Invoke* overrides.
''' The record list is loaded for the selected user and keeps only records whose FK_指示書基準 matches an
''' entry in mShizisyoList. Public-expense (公費) rows live in mData._pCls公費リスト. They are added,
''' edited or moved to _pClsDELETE公費リスト through a dialog, and s_公費リスト更新 sorts, renumbers and redraws
''' them before the face-sheet column is re-laid out. _New公費cnt numbers new rows and is reset
''' whenever the record, the user or the data is cleared.
''' </summary>
Public Class c提供サービス計画書_訪問看護記録書Ⅰ : Inherits c提供サービス計画_訪問看護Renew_画面_基本Class
	''' <summary>
	''' Print handler built by Create印刷処理クラスインスタンス and returned by 印刷処理クラス. It stays Nothing until
	''' that method has run.
	''' </summary>
	Private m印刷処理クラス As Abstract提供サービス計画書_印刷_訪問看護_指示書以降
#Region "訪問看護記録書Ⅰ 送り出し"
	''' <summary>
	''' Typed copy of mViewList handed to the print handler. It is rebuilt on each Create call.
	''' </summary>
	Private MyList As New List(Of cデータ_提供サービス計画書_訪問看護記録書Ⅰ)
	Protected Overrides Sub Create印刷処理クラスインスタンス()
		' Cleared first so that repeated calls do not pile up entries.
		MyList.Clear()
		' Every entry in mViewList must be a record-I object, because CType throws on any other
		' type.
		For Each CD As cデータ_基本 In mViewList
			Me.MyList.Add(CType(CD, cデータ_提供サービス計画書_訪問看護記録書Ⅰ))
		Next
		' The handler receives the current record and its number, the instruction-sheet list, the
		' filtered records and the key last selected in the record combo.
		m印刷処理クラス = New c提供サービス計画書_印刷_訪問看護_指示書以降_記録書Ⅰ(クライアントForm, mFirstCare_共通情報.Selected利用者Key, mKihonList, _
		  mSelIndex, mData, mData.記録書Ⅰ番号, "訪問看護記録書Ⅰ", mShizisyoList, Me.MyList.ToArray, mTelriviaModule.m提供計画書_記録書ⅠSelectedKey)
	End Sub
	Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
		Get
			Return Me.m印刷処理クラス
		End Get
	End Property
#End Region
	''' <summary>
	''' No extra setup is done when the print dialog loads.
	''' </summary>
	Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)
	End Sub
	''' <summary>
	''' Declared WithEvents so that s_GetWheel can attach to the form's MouseWheel through Handles.
	''' </summary>
	Private WithEvents クライアントForm As f提供サービス計画書_訪問看護記録書Ⅰ
	''' <summary>
	''' After this call the 画面_提供_* properties below dereference Nothing, so they must not be used
	''' again.
	''' </summary>
	Public Overrides Sub クライアントForm_Nothing()
		クライアントForm = Nothing
	End Sub
	Public Overrides ReadOnly Property 画面_提供_Form() As System.Windows.Forms.Form
		Get
			Return Me.クライアントForm
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_提供_利用者パネル() As My利用者パネル
		Get
			Return Me.クライアントForm.My利用者パネル1
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_提供_DataSelectList() As System.Windows.Forms.ComboBox
		Get
			Return Me.クライアントForm.cmb記録書Ⅰリスト
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_提供_Pagebuttons() As My提供サービス計画書ページ切り替え_訪問看護
		Get
			Return Me.クライアントForm.My提供サービス計画書ページ切り替え_訪問看護1
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_cmb対象年月() As System.Windows.Forms.ComboBox
		Get
			Return Me.クライアントForm.cmb対象年月
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_指示期間ラベル() As System.Windows.Forms.Label
		Get
			Return Me.クライアントForm.lbl指示期間_表示用
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_指示書種類ラベル() As System.Windows.Forms.Label
		Get
			Return Me.クライアントForm.lbl指示書種類_表示用
		End Get
	End Property
	''' <summary>
	''' This screen supplies no 区分 label.
	''' </summary>
	Public Overrides ReadOnly Property 画面_区分ラベル() As System.Windows.Forms.Label
		Get
			Return Nothing
		End Get
	End Property
	''' <summary>
	''' The single record object bound to this form. It is created once in New from the control list
	''' and reused for every record that is loaded.
	''' </summary>
	Private mData As cデータ_提供サービス計画書_訪問看護記録書Ⅰ
	''' <summary>
	''' Table name shared by the record object, the context-menu setup and both list queries.
	''' </summary>
	Public Const DB_TBL_NAME As String = "T_サービス計画_提供_訪問看護記録書Ⅰ"
	Public Sub New()
		' Restores the index saved by クライアントForm_DataListSelected, so reopening the screen
		' reselects the same record.
		mSelIndex = mBrivariaModule.m提供計画書_記録書ⅠSelectedIndex
		クライアントForm = New f提供サービス計画書_訪問看護記録書Ⅰ
		' m無視するコントロール holds exactly one control, the page-switch buttons.
		ReDim m無視するコントロール(0)
		Me.m無視するコントロール(0) = Me.画面_提供_Pagebuttons
		' The vital combos are filled before any handler is attached.
		Me.s_InitVitalCmb()
		AddHandler_Sub()
		Run.クライアントForm = Me.クライアントForm
		Run.クライアントFormLoadCompeted = True
		' The control list is taken after the form and handlers exist. It feeds the context menus,
		' mData and the debug filler.
		Dim md_List As List(Of cItemData) = MyBase.CreateControlList()
		mBrivariaModule.SetContextMenu(DB_TBL_NAME, md_List, "") '任意プレフィックスの設定

		mData = New cデータ_提供サービス計画書_訪問看護記録書Ⅰ(md_List, DB_TBL_NAME)
		Me._MyItemList = md_List

		With Me.クライアントForm
			' The first-visit panel starts active. The face sheet becomes usable only through the
			' panel-switch button.
			.pnlフェイスシート_記録書Ⅰ.Enabled = False
			.My提供サービス計画書ページ切り替え_訪問看護1.タブシート_番号 = Run.MinorNo
			.pnl初回訪問記録_記録書Ⅰ.Focus()
			' The public-expense period dates are display-only. They change only through the 公費
			' dialog.
			.Date公費_期間_開始._MyIsReadOnly = True
			.Date公費_期間_終了._MyIsReadOnly = True
		End With
		' Both lists are guaranteed non-null here, so later add, remove and clear calls can use
		' them without checks.
		If mData._pCls公費リスト Is Nothing Then
			mData._pCls公費リスト = New List(Of cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費)
		End If
		If mData._pClsDELETE公費リスト Is Nothing Then
			mData._pClsDELETE公費リスト = New List(Of cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費)
		End If
		' Numbering for new public-expense rows starts at 0.
		Me._New公費cnt = 0
	End Sub
	Public Overrides ReadOnly Property PropData() As cデータ_基本
		Get
			Return Me.mData
		End Get
	End Property
	Public Overrides Sub AddHandler_Sub()
		' Base handlers are attached first, then the ones specific to this screen.
		MyBase.AddHandler_Sub()
		With クライアントForm
			AddHandler .btnパネル切り替え._MyClick, AddressOf クライアントForm_パネル切り替えClick
			AddHandler .My医療主たる傷病1._MyValueChanged, AddressOf Event_値変更
			AddHandler .MyTime初回訪問時刻._MyChange, AddressOf Event_値変更
			' Each SizeChanged wiring pairs a growing text box with the layout routine of the
			' column that holds it. When a box grows, the groups below it are moved.
			AddHandler .Ttxt主訴.SizeChanged, AddressOf クライアントForm_Resize_初回訪問記録_Left
			AddHandler .Ttxtバイタル_コメント.SizeChanged, AddressOf クライアントForm_Resize_初回訪問記録_Left
			AddHandler .Ttxt内服薬.SizeChanged, AddressOf クライアントForm_Resize_初回訪問記録_Right
			AddHandler .Ttxt身体精神社会的状況による特記事項.SizeChanged, AddressOf クライアントForm_Resize_初回訪問記録_Right
			AddHandler .Ttxtフィジカルアセスメント.SizeChanged, AddressOf クライアントForm_Resize_初回訪問記録_Right
			AddHandler .Ttxt看護指針.SizeChanged, AddressOf クライアントForm_Resize_初回訪問記録_Right
			AddHandler .Ttxt依頼目的.SizeChanged, AddressOf クライアントForm_Resize_フェイスシート_Left
			AddHandler .Ttxt主介護者.SizeChanged, AddressOf クライアントForm_Resize_フェイスシート_Left
			AddHandler .Ttxtフェイスシート_備考.SizeChanged, AddressOf クライアントForm_Resize_フェイスシート_Right
			'公費
			AddHandler .List公費情報.SelectedIndexChanged, AddressOf s_公費SelectedChanged
			AddHandler .btn登録_公費情報.Click, AddressOf s_公費_登録Click
			AddHandler .btn編集_公費情報.Click, AddressOf s_公費_編集Click
			AddHandler .btn削除_公費情報.Click, AddressOf s_公費_削除Click

			' All eight vital combos share one KeyDown filter that allows only editing keys and
			' digits.
			For Each cmb As ComboBox In New ComboBox() {.cmb脈拍, .cmb呼吸, .cmb血圧_高, .cmb血圧_低, .cmb体温, .cmb酸素, .cmb体重, .cmb体重_小数点第一位}
				AddHandler cmb.KeyDown, AddressOf combo_ValueChanged
			Next

			' Typing into an "other" text box ticks its matching check box or radio button.
			AddHandler .txt現在利用しているサービス_その他.TextChanged, AddressOf s_ChangeText_その他
			AddHandler .txt紹介先_その他.TextChanged, AddressOf s_ChangeText_その他
			AddHandler .txt在宅サービス_主介護者.TextChanged, AddressOf s_ChangeText_その他
			AddHandler .txt仕事内容_主介護者.TextChanged, AddressOf s_ChangeText_その他
			' Swallowing every key makes the detail fields display-only. Edits go through the
			' dialog.
			AddHandler .txt公費_法別番号.KeyDown, AddressOf s_RejectKeyPress
			AddHandler .txt公費_名称.KeyDown, AddressOf s_RejectKeyPress
			AddHandler .txt公費_給付率.KeyDown, AddressOf s_RejectKeyPress
			AddHandler .txt公費_公費負担者番号.KeyDown, AddressOf s_RejectKeyPress
			AddHandler .txt公費_公費受給者番号.KeyDown, AddressOf s_RejectKeyPress
		End With
	End Sub
	Public Overrides Sub クライアントForm_Myプログラム開始()
		' The face sheet is kept disabled after the base start-up has run.
		MyBase.クライアントForm_Myプログラム開始()
		With クライアントForm
			.pnlフェイスシート_記録書Ⅰ.Enabled = False
		End With
	End Sub

	Private Sub s_RejectKeyPress(ByVal sender As Object, ByVal e As KeyEventArgs)
		e.SuppressKeyPress = True
	End Sub

	Private Sub s_ChangeText_その他(ByVal sender As Object, _
	  ByVal e As System.EventArgs)
		' Skipped while the program is starting, so that loading data does not toggle the options.
		If Me._IsMyプログラム開始中 Then
		Else

			With クライアントForm
				Dim txt As New TextBox
				' 送信元オブジェクトの名前を取得
				If TypeOf sender Is TextBox Then
					txt = CType(sender, TextBox)
				End If

				' The first name match wins. The option is checked exactly when its text is
				' non-empty, so clearing the text unticks it.
				If InStr(txt.Name, "現在利用しているサービス") > 0 Then
					.chk現在利用しているサービス_その他.Checked = Not (.txt現在利用しているサービス_その他.Text = "")
				ElseIf InStr(txt.Name, "紹介先") > 0 Then
					.chk紹介先_その他.Checked = Not (.txt紹介先_その他.Text = "")
				ElseIf InStr(txt.Name, "在宅サービス") > 0 Then
					.rdo在宅サービス_主介護者.Checked = Not (.txt在宅サービス_主介護者.Text = "")
				ElseIf InStr(txt.Name, "仕事内容") > 0 Then
					.rdo仕事有り.Checked = Not (.txt仕事内容_主介護者.Text = "")
				End If
			End With
		End If
	End Sub
	Private Sub combo_ValueChanged(ByVal sender As Object, _
	ByVal e As KeyEventArgs)
		' Backspace, the arrow keys, Delete and digits return early and are accepted. Every other
		' key falls through to the suppression at the end.
		Select Case e.KeyCode
			Case Keys.Back, Keys.Left, Keys.Right, Keys.Delete
				Return
				'0～9を許可
			Case Keys.NumPad0, Keys.NumPad1, Keys.NumPad2, Keys.NumPad3, Keys.NumPad4, Keys.NumPad5, Keys.NumPad6, _
				Keys.NumPad7, Keys.NumPad8, Keys.NumPad9, _
				Keys.D0, Keys.D1, Keys.D2, Keys.D3, Keys.D4, Keys.D5, Keys.D6, Keys.D7, Keys.D8, Keys.D9
				Return
			' A decimal point is accepted only in 体温, and only if none is present yet. For
			' example, "36." keeps its point, but a second "." is dropped.
			Case Keys.Decimal, Keys.OemPeriod '小数点入力時
				With クライアントForm
					If sender.Equals(.cmb体温) Then
						If InStr(.cmb体温.Text, ".") > 0 Then
						Else
							Return
						End If
					End If
					' The weight's decimal digit has its own combo. The point moves focus there,
					' and the key itself is then suppressed below.
					If sender.Equals(.cmb体重) Then
						.cmb体重_小数点第一位.Focus()
					End If
				End With
		End Select

		' Reached by every key that did not return above, including the decimal point outside 体温.
		e.SuppressKeyPress = True
	End Sub
	'サイズチェンジイベント
	Private Overloads Sub クライアントForm_Resize_初回訪問記録_Left(ByVal sender As Object, ByVal e As System.EventArgs)

		With クライアントForm
			.grp初回訪問年月日.Top = 8 - .pnl初回訪問記録_記録書Ⅰ.VerticalScroll.Value
			.grp現在の状況_寝たきり度.Top = .grp初回訪問年月日.Top + .grp初回訪問年月日.Height + 10
			.grp現在の状況_認知障害の状況.Top = .grp現在の状況_寝たきり度.Top + .grp現在の状況_寝たきり度.Height + 10
			.My医療主たる傷病1.Top = .grp現在の状況_認知障害の状況.Top + .grp現在の状況_認知障害の状況.Height + 10
			.grp主訴.Top = .My医療主たる傷病1.Top + .My医療主たる傷病1.Height + 10
			.grp主訴.Height = .Ttxt主訴.Top + .Ttxt主訴.Height + 10
			.grpバイタル.Top = .grp主訴.Top + .grp主訴.Height + 10
			.grp居住環境.Top = .grpバイタル.Top + .grpバイタル.Height + 10
			.grp既往症.Top = .grp居住環境.Top + .grp居住環境.Height + 10

		End With
	End Sub
	''' <summary>
	''' Stacks the right first-visit column in the same way. grpフィジカルアセスメント is never shorter than
	''' 133, even when its text box is small.
	''' </summary>
	Private Overloads Sub クライアントForm_Resize_初回訪問記録_Right(ByVal sender As Object, ByVal e As System.EventArgs)
		With クライアントForm
			.grp内服薬.Top = 8 - .pnl初回訪問記録_記録書Ⅰ.VerticalScroll.Value
			.grp内服薬.Height = .Ttxt内服薬.Top + .Ttxt内服薬.Height + 10

			.grp身体精神社会的状況による特記事項.Top = .grp内服薬.Top + .grp内服薬.Height + 10
			.grp身体精神社会的状況による特記事項.Height = .Ttxt身体精神社会的状況による特記事項.Top + .Ttxt身体精神社会的状況による特記事項.Height + 10

			.grpフィジカルアセスメント.Top = .grp身体精神社会的状況による特記事項.Top + .grp身体精神社会的状況による特記事項.Height + 10
			.grpフィジカルアセスメント.Height = Math.Max(133, .Ttxtフィジカルアセスメント.Top + .Ttxtフィジカルアセスメント.Height + 10)

			.grp2ADL.Top = .grpフィジカルアセスメント.Top + .grpフィジカルアセスメント.Height + 10
			.grp現在利用しているサービス.Top = .grp2ADL.Top + .grp2ADL.Height + 10
			.grp看護指針.Top = .grp現在利用しているサービス.Top + .grp現在利用しているサービス.Height + 10
			.grp看護指針.Height = .Ttxt看護指針.Top + .Ttxt看護指針.Height + 10
		End With
	End Sub
	''' <summary>
	''' Stacks the face sheet's left column. grp介護の状況 grows with the 主介護者 text box.
	''' </summary>
	Private Sub クライアントForm_Resize_フェイスシート_Left(ByVal sender As Object, ByVal e As System.EventArgs)
		With クライアントForm
			.grp依頼目的.Top = 8 - .pnlフェイスシート_記録書Ⅰ.VerticalScroll.Value
			.grp依頼目的.Height = .Ttxt依頼目的.Top + .Ttxt依頼目的.Height + 10
			.grp家族図.Top = .grp依頼目的.Top + .grp依頼目的.Height + 10
			.grp紹介先.Top = .grp家族図.Top + .grp家族図.Height + 10
			.grp訪問前状況.Top = .grp紹介先.Top + .grp紹介先.Height + 10
			.grp加算.Top = .grp訪問前状況.Top + .grp訪問前状況.Height + 10
			.grp介護の状況.Top = .grp加算.Top + .grp加算.Height + 10
			.grp介護の状況.Height = .Ttxt主介護者.Top + .Ttxt主介護者.Height + 10
		End With
	End Sub
	''' <summary>
	''' The public-expense buttons sit 5 px below the list. The field rows follow at fixed 40/35/30
	''' steps, and the group height is the list height plus 170. For example, a 52 px list gives a
	''' 222 px group.
	''' </summary>
	Private Sub クライアントForm_Resize_フェイスシート_Right(ByVal sender As Object, ByVal e As System.EventArgs)
		With クライアントForm
			.grp関連期間.Top = 8 - .pnlフェイスシート_記録書Ⅰ.VerticalScroll.Value
			.grp医療被保証.Top = .grp関連期間.Top + .grp関連期間.Height + 10
			.grp介護被保証.Top = .grp医療被保証.Top + .grp医療被保証.Height + 10
			'公費
			.grp公費.Top = .grp介護被保証.Top + .grp介護被保証.Height + 10
			'ボタン類
			.btn登録_公費情報.Top = .List公費情報.Top + .List公費情報.Height + 5
			.btn編集_公費情報.Top = .btn登録_公費情報.Top
			.btn削除_公費情報.Top = .btn編集_公費情報.Top
			'公費情報
			.lbl公費_法別番号.Top = .btn削除_公費情報.Top + 40
			.lbl公費_公費名称.Top = .lbl公費_法別番号.Top
			.txt公費_法別番号.Top = .lbl公費_公費名称.Top - 5
			.txt公費_名称.Top = .txt公費_法別番号.Top
			.lbl公費_負担者番号.Top = .txt公費_名称.Top + 35
			.lbl公費_受給者番号.Top = .lbl公費_負担者番号.Top
			.lbl公費_給付率.Top = .lbl公費_受給者番号.Top
			.lbl公費_給付率パーセント.Top = .lbl公費_給付率.Top
			.txt公費_公費負担者番号.Top = .lbl公費_給付率パーセント.Top - 5
			.txt公費_公費受給者番号.Top = .txt公費_公費負担者番号.Top
			.txt公費_給付率.Top = .txt公費_公費受給者番号.Top
			.lbl公費_有効期間.Top = .lbl公費_給付率パーセント.Top + 30
			.lbl公費_から.Top = .lbl公費_有効期間.Top
			.Date公費_期間_開始.Top = .lbl公費_から.Top - 5
			.Date公費_期間_終了.Top = .Date公費_期間_開始.Top
			.grp公費.Height = .List公費情報.Height + 170

			.grpフェイスシート_備考.Top = .grp公費.Top + .grp公費.Height + 10
			.grpフェイスシート_備考.Height = .Ttxtフェイスシート_備考.Top + .Ttxtフェイスシート_備考.Height + 10
		End With
	End Sub
	Private Sub s_GetWheel(ByVal sender As Object, _
	  ByVal e As System.Windows.Forms.MouseEventArgs) Handles クライアントForm.MouseWheel
		With クライアントForm
			' The caption "初回訪問看護記録へ" means the face sheet is in front. Focus goes to the visible
			' panel so the wheel scrolls it.
			If .btnパネル切り替え._My文字列 = "初回訪問看護記録へ" Then
				.pnlフェイスシート_記録書Ⅰ.Focus()
			Else
				.pnl初回訪問記録_記録書Ⅰ.Focus()
			End If
		End With
	End Sub
	Private Sub クライアントForm_パネル切り替えClick(ByVal sender As Object, ByVal e As System.EventArgs)

		' In debug mode, Shift+click fills test data instead of switching panels.
		If fc._IsDebug() AndAlso My.Computer.Keyboard.ShiftKeyDown Then
			s_Debug_Telrivia01()
			Exit Sub
		End If

		If TypeOf sender Is MyButton Then

			With クライアントForm
				' The button caption is the only record of which panel is active. s_GetWheel,
				' クライアントForm_DataListSelected and Invoke新規ボタンクリック後の処理 all read it, so the caption
				' and the panel state must change together.
				If CType(sender, MyButton)._My文字列 = "フェイスシートへ" Then
					.pnl初回訪問記録_記録書Ⅰ.Enabled = False
					.pnlフェイスシート_記録書Ⅰ.Enabled = True
					' The panel that is being shown takes the other panel's location, so both
					' occupy the same spot.
					.pnlフェイスシート_記録書Ⅰ.Location = .pnl初回訪問記録_記録書Ⅰ.Location
					.pnlフェイスシート_記録書Ⅰ.BringToFront()
					.btnパネル切り替え._My文字列 = "初回訪問看護記録へ"
					.pnlフェイスシート_記録書Ⅰ.Focus()
				ElseIf CType(sender, MyButton)._My文字列 = "初回訪問看護記録へ" Then
					.pnlフェイスシート_記録書Ⅰ.Enabled = False
					.pnl初回訪問記録_記録書Ⅰ.Enabled = True
					.pnl初回訪問記録_記録書Ⅰ.Location = .pnlフェイスシート_記録書Ⅰ.Location
					.pnl初回訪問記録_記録書Ⅰ.BringToFront()
					.btnパネル切り替え._My文字列 = "フェイスシートへ"
					.pnl初回訪問記録_記録書Ⅰ.Focus()
				End If
			End With
		End If

	End Sub
	''' <summary>
	''' Control list kept from New. It is read only by the debug filler.
	''' </summary>
	Private Property _MyItemList As List(Of cItemData)
	''' <summary>
	''' Debug filler that walks the control list by type name. Text boxes whose names contain 番号, 率,
	''' 割 or 額 get "99", and other text boxes get text. Dates and phone fields get fixed values.
	''' </summary>
	Private Sub s_Debug_Telrivia01()

		For Each IT As cItemData In Me._MyItemList
			If IT.画面_項目タイプ = "TextBox" Then
				Dim txt As TextBox = CType(IT.画面_コントロール, TextBox)
				If InStr(txt.Name, "番号") > 0 OrElse _
					InStr(txt.Name, "率") > 0 OrElse _
					InStr(txt.Name, "割") > 0 OrElse _
					InStr(txt.Name, "額") > 0 Then
					txt.Text = "99"
				Else
					txt.Text = "デバッグモード"
				End If
			ElseIf IT.画面_項目タイプ = "MyHistoryCombo" Then
				Dim cmbMy As MyHistoryCombo = CType(IT.画面_コントロール, MyHistoryCombo)
				cmbMy._Myデータ取得または設定 = "デバッグモード"
			ElseIf IT.画面_項目タイプ = "MyDate" Then
				Dim dtpMy As MyDate = CType(IT.画面_コントロール, MyDate)
				dtpMy._My日付 = fc.d日付関係.当日()
			ElseIf IT.画面_項目タイプ = "My医療主たる傷病" Then
				Dim cmbMy As My医療主たる傷病 = CType(IT.画面_コントロール, My医療主たる傷病)
				cmbMy.hist主たる傷病名１._Myデータ取得または設定 = "デバッグモード"
				cmbMy.hist主たる傷病名２._Myデータ取得または設定 = "デバッグモード"
				cmbMy.hist主たる傷病名３._Myデータ取得または設定 = "デバッグモード"
			ElseIf IT.画面_項目タイプ = "MyTel" Then
				Dim txtMy As MyTel = CType(IT.画面_コントロール, MyTel)
				txtMy._My電話番号 = "044-999-9999"
			End If
		Next
	End Sub
	Public Overrides Sub bcInitCombo( _
	  ByVal combo As ComboBox)
		' Pure pass-through to the base combo setup.
		MyBase.bcInitCombo(combo)
	End Sub
	''' <summary>
	''' Each vital combo gets a blank first item, then values counting down from the high limit plus
	''' a margin to the low limit minus a margin. For example, 脈拍 runs 100 to 40 (61 values), 呼吸 30
	''' to 10, 血圧_高 150 to 80, 血圧_低 110 to 50, 体重 75 to 30, the weight decimal 9 to 0, and 酸素 100 to
	''' 90.
	''' </summary>
	Private Sub s_InitVitalCmb()
		Dim i脈拍H As Integer = 0
		Dim i脈拍L As Integer = 0
		Dim i呼吸H As Integer = 0
		Dim i呼吸L As Integer = 0

		Dim i血圧_H As Integer = 0
		Dim i血圧_L As Integer = 0

		Dim i体温H As Integer = 0
		Dim i体温L As Integer = 0

		Dim i体重H As Integer = 0
		Dim i体重L As Integer = 0

		Dim i酸素H As Integer = 0
		Dim i酸素L As Integer = 0

		With クライアントForm.cmb脈拍
			i脈拍H = 85
			i脈拍L = 55
			.Items.Clear()
			.Items.Add(New cComboData("", ""))
			For i As Integer = i脈拍H + 15 To i脈拍L - 15 Step -1        ' ﾙｰﾌﾟ
				.Items.Add(New cComboData(CStr(i), CStr(i)))
			Next
		End With

		With クライアントForm.cmb呼吸
			i呼吸H = 18
			i呼吸L = 14
			.Items.Clear()
			.Items.Add(New cComboData("", ""))
			For i As Integer = i呼吸H + 12 To i呼吸L - 4 Step -1        ' ﾙｰﾌﾟ
				.Items.Add(New cComboData(CStr(i), CStr(i)))
			Next
		End With
		With クライアントForm.cmb血圧_高
			i血圧_H = 130
			i血圧_L = 100
			.Items.Clear()
			.Items.Add(New cComboData("", ""))
			For i As Integer = i血圧_H + 20 To i血圧_L - 20 Step -1        ' ﾙｰﾌﾟ
				.Items.Add(New cComboData(CStr(i), CStr(i)))
			Next
		End With
		With クライアントForm.cmb血圧_低
			i血圧_H = 80
			i血圧_L = 60
			.Items.Clear()
			.Items.Add(New cComboData("", ""))
			For i As Integer = i血圧_H + 30 To i血圧_L - 10 Step -1        ' ﾙｰﾌﾟ
				.Items.Add(New cComboData(CStr(i), CStr(i)))
			Next
		End With

		With クライアントForm.cmb体温
			' 体温 is counted in tenths, from 390 down to 350.
			i体温H = 375
			i体温L = 355
			.Items.Clear()
			.Items.Add(New cComboData("", ""))
			For i As Integer = i体温H + 15 To i体温L - 5 Step -1        ' ﾙｰﾌﾟ
				' The three-digit integer is split into a decimal string, so 365 becomes "36" &
				' "." & "5" = "36.5". This works because every value in the range has exactly
				' three digits.
				.Items.Add(New cComboData(Mid(CStr(i), 1, 2) & "." & Mid(CStr(i), 3, 1), Mid(CStr(i), 1, 2) & "." & Mid(CStr(i), 3, 1)))
			Next

		End With

		With クライアントForm.cmb体重
			i体重H = 70
			i体重L = 35
			.Items.Clear()
			.Items.Add(New cComboData("", ""))
			For i As Integer = i体重H + 5 To i体重L - 5 Step -1        ' ﾙｰﾌﾟ
				.Items.Add(New cComboData(CStr(i), CStr(i)))
			Next

		End With
		With クライアントForm.cmb体重_小数点第一位
			i体重H = 9
			i体重L = 0
			.Items.Clear()
			.Items.Add(New cComboData("", ""))
			For i As Integer = i体重H To i体重L Step -1        ' ﾙｰﾌﾟ
				.Items.Add(New cComboData(CStr(i), CStr(i)))
			Next

		End With
		With クライアントForm.cmb酸素
			i酸素H = 100
			i酸素L = 90
			.Items.Clear()
			.Items.Add(New cComboData("", ""))
			For i As Integer = i酸素H To i酸素L Step -1        ' ﾙｰﾌﾟ
				.Items.Add(New cComboData(CStr(i), CStr(i)))
			Next
		End With

	End Sub

	''' <summary>
	''' Runs the same query as InvokeMakeList but without the instruction-sheet filter. Results are
	''' ordered newest instruction sheet first, then by record number descending.
	''' </summary>
	Public Function LoadMyList() As cデータ_基本()
		Return cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護記録書Ⅰ)(DB_TBL_NAME, _
		  String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key), _
		  "[FK_指示書基準] desc, [記録書Ⅰ番号] desc", "")
	End Function
	''' <summary>
	''' Rebuilds mViewList in three steps: query, filter by instruction sheet, then build the
	''' selection list.
	''' </summary>
	Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")

		'1 mViewList　作成
		mViewList = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護記録書Ⅰ)(DB_TBL_NAME, _
		  String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key), _
		  "[FK_指示書基準] desc, [記録書Ⅰ番号] desc", "")

		'2 最新データでないデータを削除する
		Dim cntOld As Integer
		Dim views() As cデータ_基本 = mViewList
		' Empties mViewList. The original query result stays in views.
		ReDim mViewList(-1)
		cntOld = 0
		' The output is grouped in mShizisyoList order. A record is appended once for each sheet
		' whose PK_指示書基準 equals its FK_指示書基準.
		For Each data As cデータ_提供サービス計画書_訪問看護指示書 In mShizisyoList
			For Each view As cデータ_基本 In views
				Dim dataI As cデータ_提供サービス計画書_訪問看護記録書Ⅰ = CType(view, cデータ_提供サービス計画書_訪問看護記録書Ⅰ)
				If data.PK_指示書基準 = dataI.FK_指示書基準 Then
					ReDim Preserve mViewList(cntOld)
					mViewList(cntOld) = dataI
					cntOld += 1
				End If
			Next
		Next
		' Leaves the length at cntOld. With no matches, ReDim to -1 yields an empty array.
		ReDim Preserve mViewList(cntOld - 1)
		'3 SelectList　作成
		MyBase.List2MySelectList()
		' Rebuilding the list is not an edit, so the unsaved flag is cleared.
		Me.IsUpdate = False
	End Sub
	Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
		Dim dh As cデータ_提供サービス計画書_訪問看護記録書Ⅰ = CType(d, cデータ_提供サービス計画書_訪問看護記録書Ⅰ)

		' The combo entry text is produced by the record itself through the interface, using the
		' kihon and instruction-sheet lists.
		Return CType(dh, Iデータ_提供サービス計画_訪問看護指示書以降).GetCombodata(Me.mKihonList, Me.mShizisyoList)
	End Function

	''' <summary>
	''' Loads the list on first use. It returns the PKs of records whose 作成日, passed through
	''' 西暦YM_Int and CStr, equals the given string.
	''' </summary>
	Public Function f_GetDataBelong対象年月(ByVal iStr対象年月 As String) As Integer()
		If Me.mViewList Is Nothing Then
			If Me.mKihonList Is Nothing Then
				Me.m_LoadKihonList()
			End If
			InvokeMakeList()
		End If
		Dim ret As New List(Of Integer)
		For Each data As cデータ_基本 In Me.mViewList
			If TypeOf (data) Is cデータ_提供サービス計画書_訪問看護記録書Ⅰ Then
				Dim xDATA As cデータ_提供サービス計画書_訪問看護記録書Ⅰ = CType(data, cデータ_提供サービス計画書_訪問看護記録書Ⅰ)
				If CStr(fc.d日付関係.西暦YM_Int(xDATA.作成日)) = iStr対象年月 Then
					ret.Add(xDATA.PK_記録書Ⅰ基準)
				End If
			End If
		Next
		' With no record in that month, the most recently updated record is returned instead. A PK
		' of 0 or less (the empty default) adds nothing.
		If ret.Count = 0 Then
			'もしなかったら最新のものを選択
			Dim pk As Integer = f_Find最新の記録書Ⅰ.PK_記録書Ⅰ基準
			If 0 < pk Then ret.Add(pk)
		End If
		Me.IsUpdate = False
		Return ret.ToArray
	End Function
	Private Function f_Find最新の記録書Ⅰ() As cデータ_提供サービス計画書_訪問看護記録書Ⅰ
		' Starts from a new, empty record, so any loaded record with a later 最終更新日 replaces it.
		' Ties keep the earlier one, and an empty list returns this empty record.
		Dim ret As New cデータ_提供サービス計画書_訪問看護記録書Ⅰ
		For Each data As cデータ_基本 In Me.mViewList
			If TypeOf (data) Is cデータ_提供サービス計画書_訪問看護記録書Ⅰ Then
				Dim xDATA As cデータ_提供サービス計画書_訪問看護記録書Ⅰ = CType(data, cデータ_提供サービス計画書_訪問看護記録書Ⅰ)
				If xDATA.最終更新日 > ret.最終更新日 Then
					ret = xDATA
				End If
			End If
		Next
		Return ret
	End Function
	Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As System.EventArgs)
		' When copying, the loaded public-expense rows are kept. Otherwise the list and the
		' counter are reset for the newly selected record.
		If Me.Is複写 Then
			'複写の時
		Else
			With クライアントForm
				If Not .List公費情報 Is Nothing Then
					.List公費情報.Items.Clear()
					.List公費情報.Refresh()
				End If
			End With
			Me._New公費cnt = 0
		End If
		' The detail fields are always blanked, so no values from the previous selection remain.
		With クライアントForm
			.txt公費_法別番号.Text = ""
			.txt公費_名称.Text = ""
			.txt公費_公費負担者番号.Text = ""
			.txt公費_公費受給者番号.Text = ""
			.txt公費_給付率.Text = ""
			.Date公費_期間_開始._My日付 = Nothing
			.Date公費_期間_終了._My日付 = Nothing
		End With
		MyBase.クライアントForm_DataListSelected(sender, e)
		' The saved index is what New restores. The key is passed to the print handler and is also
		' used as the key for deletion.
		mBrivariaModule.m提供計画書_記録書ⅠSelectedIndex = Me.mSelIndex
		If Me.画面_DataSelectList.SelectedItem IsNot Nothing Then
			mTelriviaModule.m提供計画書_記録書ⅠSelectedKey = CType(Me.画面_DataSelectList.SelectedItem, cComboData).内部キー
			mTelriviaModule.m提供計画書_削除用SelectedKey = mTelriviaModule.m提供計画書_記録書ⅠSelectedKey
		End If
		With クライアントForm
			' The panel behind the one currently shown is disabled. The caption tells which panel
			' that is.
			If .btnパネル切り替え._My文字列 = "初回訪問看護記録へ" Then
				.pnl初回訪問記録_記録書Ⅰ.Enabled = False
			Else
				.pnlフェイスシート_記録書Ⅰ.Enabled = False
			End If
		End With
	End Sub
	Public Overrides Sub カテゴリ別共通リスト_Click後_利用者Change()
		MyBase.カテゴリ別共通リスト_Click後_利用者Change()
		' A change of user resets the whole public-expense pane.
		Me._New公費cnt = 0
		With クライアントForm
			.List公費情報.Items.Clear()
			.txt公費_法別番号.Text = ""
			.txt公費_名称.Text = ""
			.txt公費_公費負担者番号.Text = ""
			.txt公費_公費受給者番号.Text = ""
			.txt公費_給付率.Text = ""
			.Date公費_期間_開始._My日付 = Nothing
			.Date公費_期間_終了._My日付 = Nothing
			.List公費情報.Refresh()
		End With
	End Sub
	Public Overrides Function InvokeClearData() As Boolean
		With クライアントForm
			' Clears the screen-only parts first. The base clear then runs, and its result decides
			' the return value.
			.My医療主たる傷病1.ClearData()
			.MyTime初回訪問時刻.Text = ""
			Me._New公費cnt = 0
			.List公費情報.Items.Clear()
			.List公費情報.Refresh()
			' Relies on the list being non-null, as guaranteed in New.
			mData._pCls公費リスト.Clear()
			Me.IsUpdate = False
		End With
		If Not MyBase.InvokeClearData Then
			Return False
		End If
		Return True
	End Function

	Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
		'「記録書Ⅰの保存ボタン」と「フェースシートの保存ボタン」はどちらも同じものを使用 

		'医療主たる傷病名主たる傷病コンボの更新
		'イベント発火してないから
		With クライアントForm
			' The disease combos are committed before the base save reads them.
			.My医療主たる傷病1.SaveData()
		End With

		If Not MyBase.InvokeSaveData(isNew) Then
			Return False
		End If
		Return True
	End Function
	Public Overrides Sub InvokeLoadData(Optional ByVal findStr As String = "")
		'医療主たる傷病
		'訪問看護記録書Ⅰのとき、画面が更新されない状況を防ぐ
		Me.クライアントForm.My医療主たる傷病1.s_LoadData()
		'訪問看護記録書Ⅰのコンボボックスの名前（利用者名）を持たせています。
		Dim selItem As cComboData = CType(クライアントForm.cmb記録書Ⅰリスト.SelectedItem, cComboData)
		MyBase.InvokeLoadData(findStr)
		' The instruction-period label uses the FK_指示書基準 that the base load has just put into
		' mData.
		Me.s_Set指示期間Label(Me.mData.FK_指示書基準, False, False)
	End Sub
	Public Overrides Sub InvokeData2Screen()
		' The base fills the mapped controls first. The fields below are set by hand afterwards.
		MyBase.InvokeData2Screen()
		'医療主たる傷病
		With クライアントForm
			.My医療主たる傷病1.hist主たる傷病名１._Myデータ取得または設定 = mData.主たる傷病名１
			.My医療主たる傷病1.hist主たる傷病名２._Myデータ取得または設定 = mData.主たる傷病名２
			.My医療主たる傷病1.hist主たる傷病名３._Myデータ取得または設定 = mData.主たる傷病名３
			.My医療主たる傷病1.txt主たる傷病名_別途.Text = mData.主たる傷病名_別途
			'初回訪問年月日_時刻　Change
			.MyTime初回訪問時刻.Text = mData.初回訪問年月日_時刻
			'訪問看護記録書Ⅰ給付割合
			.txt給付割合.Text = IIf(0 = mAdo.Null2Int(mData.医療_給付割合), "", mData.医療_給付割合)
		End With
		' Reloads the record's public-expense rows. If any exist, the counter is reset and the
		' list is rebuilt, which also resizes it. Otherwise only the layout is refreshed.
		mData.s_Load公費()
		If Me.mData._pCls公費リスト IsNot Nothing AndAlso Me.mData._pCls公費リスト.Count > 0 Then
			Me._New公費cnt = 0
			Me.s_公費リスト更新()
		Else
			Me.s_公費リストReSize()
		End If
	End Sub
	Public Overrides Function InvokeScreen2Data() As Boolean

		With クライアントForm
			'医療主たる傷病
			mData.主たる傷病名１ = Trim(.My医療主たる傷病1.hist主たる傷病名１._Myデータ取得または設定)
			mData.主たる傷病名２ = Trim(.My医療主たる傷病1.hist主たる傷病名２._Myデータ取得または設定)
			mData.主たる傷病名３ = Trim(.My医療主たる傷病1.hist主たる傷病名３._Myデータ取得または設定)

			mData.主たる傷病名_別途 = .My医療主たる傷病1.txt主たる傷病名_別途.Text
			'初回訪問年月日_時刻　Change
			mData.初回訪問年月日_時刻 = .MyTime初回訪問時刻.Text
		End With
		' Runs the base mapping after the hand-copied fields, and returns its result.
		Return MyBase.InvokeScreen2Data()
	End Function

	'訪問看護記録書Ⅰの場合複写項目が多い
	Public Overrides Sub Invoke新規ボタンクリック後の処理()
		' The instruction sheet chosen for the new record becomes the record's base sheet.
		mData._pBase指示書情報 = New cデータ_提供サービス計画書_訪問看護指示書
		mData._pBase指示書情報 = Me.pBase指示書情報
		With クライアントForm
			' A copy keeps its copied values. Only a fresh record is prefilled from the
			' instruction sheet.
			If Me.Is複写 Then
			Else
				.My医療主たる傷病1.hist主たる傷病名１._Myデータ取得または設定 = Me.pBase指示書情報.主たる傷病名１
				.My医療主たる傷病1.hist主たる傷病名２._Myデータ取得または設定 = Me.pBase指示書情報.主たる傷病名２
				.My医療主たる傷病1.hist主たる傷病名３._Myデータ取得または設定 = Me.pBase指示書情報.主たる傷病名３
				.My医療主たる傷病1.txt主たる傷病名_別途.Text = Me.pBase指示書情報.主たる傷病名他
				'寝たきり度
				Select Case Me.pBase指示書情報.寝たきり度
					Case "J1" : .rdoJ1_寝たきり度.Checked = True
					Case "J2" : .rdoJ2_寝たきり度.Checked = True
					Case "A1" : .rdoA1_寝たきり度.Checked = True
					Case "A2" : .rdoA2_寝たきり度.Checked = True
					Case "B1" : .rdoB1_寝たきり度.Checked = True
					Case "B2" : .rdoB2_寝たきり度.Checked = True
					Case "C1" : .rdoC1_寝たきり度.Checked = True
					Case "C2" : .rdoC2_寝たきり度.Checked = True
					Case "自立" : .rdo自立_寝たきり度.Checked = True
				End Select
				'認知障害の状況
				Dim seninnsyou As String = ""
				' 認知障害の状況 is preferred, with 精神_認知症の状況 as the fallback. If both are empty, nothing
				' is checked.
				If "" <> Me.pBase指示書情報.認知障害の状況 Then
					seninnsyou = Me.pBase指示書情報.認知障害の状況
				ElseIf "" <> Me.pBase指示書情報.精神_認知症の状況 Then
					seninnsyou = Me.pBase指示書情報.精神_認知症の状況
				End If
				Select Case seninnsyou
					Case "Ⅰ" : .rdoI_認知症.Checked = True
					Case "Ⅱa" : .rdoⅡa_認知症.Checked = True
					Case "Ⅱb" : .rdoⅡb_認知症.Checked = True
					Case "Ⅲa" : .rdoⅢa_認知症.Checked = True
					Case "Ⅲb" : .rdoⅢb_認知症.Checked = True
					Case "Ⅳ" : .rdoⅣ_認知症.Checked = True
					Case "M" : .rdoM_認知症.Checked = True
					Case "自立" : .rdo自立_認知症.Checked = True
				End Select
				'主訴はマニュアル入力
				'バイタルサイン下にコメント、はマニュアル入力
				'内服薬
				Dim strZaiyou As String
				' One line is appended per drug. The trailing vbNewLine, two characters (CR LF),
				' is then cut off.
				For Each strZaiyou In Me.f_Load指示書の薬剤情報(Me.pBase指示書情報.FK_利用者, Me.pBase指示書情報.PK_指示書基準)
					.Ttxt内服薬._MyText += fc.s文字関係.DecodeChar(strZaiyou, True) & vbNewLine
				Next
				If .Ttxt内服薬._MyText.EndsWith(vbNewLine) Then
					.Ttxt内服薬._MyText = Mid(.Ttxt内服薬._MyText, 1, Len(.Ttxt内服薬._MyText) - 2)
				End If
				' The family diagram, care insurance, medical insurance and public expense are
				' taken from the instruction sheet's user. The medical and public-expense data use
				' the sheet's start date as the target month.
				Call s_Load家族図(Me.pBase指示書情報.FK_利用者, Me.pBase指示書情報.PK_指示書基準)

				'介護被保証　一応計画の最新のものを取得しておく
				Call s_Load基本情報の介護被保証(Me.pBase指示書情報.FK_利用者, Me.pBase指示書情報.PK_指示書基準)
				'医療被保証
				Call s_Load最新の医療被保証(Me.pBase指示書情報.FK_利用者, Me.pBase指示書情報.指示書期間_開始)
				Call s_Load公費(Me.pBase指示書情報.FK_利用者, Me.pBase指示書情報.指示書期間_開始)
			End If
			'計画変更年月日　新たに使われる値

			.DateS計画変更日._My日付 = Today
			Call s_Set指示期間Label(Me.mData._pBase指示書情報.PK_指示書基準, False, False)
			' The face sheet stays disabled while the first-visit panel is shown.
			If "フェイスシートへ" = .btnパネル切り替え._My文字列 Then
				.pnlフェイスシート_記録書Ⅰ.Enabled = False
			End If
		End With
	End Sub
	''' <summary>
	''' Returns one line per drug, in PK order, shaped like "name：用量(a)用法(b)期間(c)備考(d)". An empty 期間
	''' or 備考 is shown as (－).
	''' </summary>
	Private Function f_Load指示書の薬剤情報(ByVal iFK_利用者 As String, _
	  ByVal iFK_指示書基準 As Integer) As List(Of String)
		Dim lst As New List(Of String)
		Dim P2ADLinfoWhere1 As String
		Dim sql1 As String = ""
		Const DB_TBL_NAME As String = "T_サービス計画_提供_訪問看護指示書_薬剤"
		P2ADLinfoWhere1 = String.Format("[FK_利用者] = '{0}' and [FK_指示書基準] = '{1}'", _
		  iFK_利用者, iFK_指示書基準)
		For Each c As cAdo In New SelectAll(DB_TBL_NAME, P2ADLinfoWhere1, "[PK_薬剤] asc", Nothing)

			sql1 = ""
			sql1 = c.GetString("薬剤名")
			sql1 &= "：用量(" & c.GetString("薬剤_用量") & ")"
			sql1 &= "用法(" & c.GetString("薬剤_用法") & ")"
			If "" = c.GetString("薬剤_期間") Then
				sql1 &= "期間(－)"
			Else
				sql1 &= "期間(" & c.GetString("薬剤_期間") & ")"
			End If
			If "" = c.GetString("薬剤_備考") Then
				sql1 &= "備考(－)"
			Else
				sql1 &= "備考(" & c.GetString("薬剤_備考") & ")"
			End If

			lst.Add(sql1)
		Next
		Return lst
	End Function

	''' <summary>
	''' Two-step lookup: the instruction sheet gives FK_計画基準, which selects the base-info row with
	''' サービス区分 13. Only the first row of each query is used. If nothing is found, the care fields
	''' are left untouched.
	''' </summary>
	Private Sub s_Load基本情報の介護被保証(ByVal iFK_利用者 As String, _
	  ByVal iFK_指示書基準 As Integer)
		Dim sql1 As String = ""
		Const DB_TBL_NAME As String = "T_サービス計画_提供_訪問看護指示書"
		Dim P2ADLinfoWhere1 As String = String.Format("[FK_利用者] = '{0}' and [PK_指示書基準] = '{1}'", _
		  iFK_利用者, iFK_指示書基準)
		For Each c As cAdo In New SelectAll(DB_TBL_NAME, P2ADLinfoWhere1, "", Nothing)
			sql1 = c.GetString("FK_計画基準")
			Exit For
		Next

		Const DB_TBL_NAME2 As String = "T_サービス計画_提供_基本情報"
		P2ADLinfoWhere1 = String.Format("[FK_利用者] = '{0}' and [PK_計画基準] = '{1}' and [サービス区分] = 13", _
		  iFK_利用者, sql1)
		For Each c As cAdo In New SelectAll(DB_TBL_NAME2, P2ADLinfoWhere1, "", Nothing)
			'介護記録に関しては欄がないため　欄追加
			With クライアントForm
				.txt介護_保険者番号.Text = c.GetString("保険者番号")
				.txt介護_保険者名.Text = c.GetString("保険者名")
				.txt介護_被保険者番号.Text = c.GetString("被保険者番号")
				.Cmb要介護度.SelectedIndex = .Cmb要介護度.FindString(c.GetString("要介護度"))
				.Date介護_有効期間_開始._My日付 = c.GetDate("認定有効期間開始")
				.Date介護_有効期間_終了._My日付 = c.GetDate("認定有効期間終了")
				' A missing insurer name is filled from the cached insurer list, by number, among
				' the entries whose IsYuko is set. If several match, the last one wins.
				If "" = .txt介護_保険者名.Text AndAlso "" <> .txt介護_保険者番号.Text Then
					Dim d As cデータ_保険者
					For Each d In mCashManager.mHokensyaJoho
						If d.IsYuko AndAlso .txt介護_保険者番号.Text = d.保険者番号 Then
							.txt介護_保険者名.Text = d.保険者名
						End If
					Next
				End If
			End With
			Exit For
		Next
	End Sub
	Private Sub s_Load最新の医療被保証(ByVal iFK_利用者 As String, _
	   ByVal i対象年月 As Date)

		Dim riyosya As cCashRiyosya = mCashManager.Get利用者情報(iFK_利用者)
		' A Date.MinValue target falls back to today.
		Dim 対象年月 As Date = IIf(Date.MinValue = i対象年月, Today, i対象年月)
		Dim 医療 As cデータ_利用者_医療保険_被保
		Dim Wlist As New List(Of cデータ_利用者_医療保険_被保)
		' Keeps the cached medical-insurance entries whose 更新キー appears among those that
		' GetHokensyoInf_IryoN returns for the month.
		For Each 医療 In riyosya.hokensyoData_Iryo
			If 医療 Is Nothing Then Continue For
			For Each wData As cデータ_利用者_医療保険_被保 In riyosya.GetHokensyoInf_IryoN(対象年月)
				If 医療.更新キー = wData.更新キー Then
					Wlist.Add(医療)
				End If
			Next
		Next
		'降順ソート
		Dim EX() As cデータ_利用者_医療保険_被保 = Wlist.ToArray
		' Sorted descending by the comparer. Only the first entry fills the form, and radio
		' buttons for unmatched codes are left as they are.
		Array.Sort(EX, New cCashComparer(Of cデータ_利用者_医療保険_被保)(en.ソート順.降順))
		Wlist = New List(Of cデータ_利用者_医療保険_被保)(EX)
		For Each data As cデータ_利用者_医療保険_被保 In Wlist
			With クライアントForm
				Select Case data.保険種類
					Case "社保" : .rdo社保.Checked = True
					Case "国保" : .rdo国保.Checked = True
					Case "後期" : .rdo後期.Checked = True
					Case "退職者" : .rdo退職者.Checked = True
				End Select
				Select Case data.本人_家族
					Case "本人" : .rdo本人.Checked = True
					Case "家族" : .rdo家族.Checked = True
					Case "６歳" : .rdo６歳.Checked = True
					Case "高齢" : .rdo高齢一.Checked = True
					Case "高齢７" : .rdo高齢７.Checked = True
				End Select
				.txt医療_保険者番号.Text = data.保険者番号
				.txt医療_保険者名.Text = data.保険者名
				.txt医療_記号_番号.Text = data.記号_番号
				.txt給付割合.Text = CStr(data.給付割合)
				.Date医療_有効期間_開始._My日付 = data.有効期間_開始
				.Date医療_有効期間_終了._My日付 = data.有効期間_終了
			End With
			Exit For
		Next
	End Sub
	''' <summary>
	''' Uses the same two-step lookup as the care insurance, but only the family diagram of the
	''' first base-info row is drawn.
	''' </summary>
	Private Sub s_Load家族図(ByVal iFK_利用者 As String, _
	  ByVal iFK_指示書基準 As Integer)
		Dim sql1 As String = ""
		Const DB_TBL_NAME As String = "T_サービス計画_提供_訪問看護指示書"
		Dim P2ADLinfoWhere1 As String = String.Format("[FK_利用者] = '{0}' and [PK_指示書基準] = '{1}'", _
		  iFK_利用者, iFK_指示書基準)
		For Each c As cAdo In New SelectAll(DB_TBL_NAME, P2ADLinfoWhere1, "", Nothing)
			sql1 = c.GetString("FK_計画基準")
			Exit For
		Next

		Const DB_TBL_NAME2 As String = "T_サービス計画_提供_基本情報"
		P2ADLinfoWhere1 = String.Format("[FK_利用者] = '{0}' and [PK_計画基準] = '{1}' and [サービス区分] = 13", _
		  iFK_利用者, sql1)
		For Each c As cAdo In New SelectAll(DB_TBL_NAME2, P2ADLinfoWhere1, "", Nothing)
			クライアントForm.My家族図_画面用1.Data2Screen(c.GetString("家族図"), False)
			Exit For
		Next
	End Sub
	''' <summary>
	''' Medical public-expense entries collected by s_Load公費.
	''' </summary>
	Public Property _My公費_医療 As New List(Of cデータ_利用者_医療保険_公費)

	''' <summary>
	''' Care public-expense entries collected by s_Load公費.
	''' </summary>
	Public Property _My公費_介護 As New List(Of cデータ_利用者_公費)


	''' <summary>
	''' Collects the public-expense entries valid for the target month and turns each into a record
	''' row. Each row gets a new GUID and the next counter value, is flagged for update, and is
	''' appended to mData's list before the display is rebuilt.
	''' </summary>
	Private Sub s_Load公費(ByVal iFK_利用者 As String, ByVal i対象年月 As Date)

		Dim riyosya As cCashRiyosya = mCashManager.Get利用者情報(iFK_利用者)
		' A Date.MinValue target falls back to today.
		Dim 対象年月 As Date = IIf(Date.MinValue = i対象年月, Today, i対象年月)
		Me._My公費_医療.Clear()
		Me._My公費_介護.Clear()
		'医療記録書Ⅰは期間条件　要件が異なる
		Dim Wlist As List(Of cデータ_利用者_医療保険_公費) = riyosya.GetKohiInf_IryoN(対象年月, Date.MinValue, 190001)
		' The list is replaced only when the call returns one. Otherwise it stays cleared.
		If Not Wlist Is Nothing Then
			Me._My公費_医療 = Wlist
		End If
		Dim 介護() As cデータ_利用者_公費 = cデータ_基本.MakeList(Of cデータ_利用者_公費)("M_利用者情報_公費", _
				  String.Format("[FK_利用者] = '{0}'", iFK_利用者), "[PK_資格証明等] desc", "")
		Dim i As Integer = 0
		For j As Integer = i To UBound(介護)
			' A care entry is kept when its period overlaps the target month: it starts on or
			' before the month's end and ends on or after the month's start.
			If 介護(j).有効期間_開始 <= fc.d日付関係.月末(対象年月) AndAlso 介護(j).有効期間_終了 >= fc.d日付関係.月初(対象年月) Then
				Me._My公費_介護.Add(介護(j))
			End If
		Next
		If Me._My公費_医療 IsNot Nothing Then
			For Each data As cデータ_利用者_医療保険_公費 In Me._My公費_医療
				Dim 制度名称 As String = ""
				' Drops the prefix up to the first ".". For "AB.名称" the prefix length is 2, so Mid
				' starts at 4 and returns "名称".
				If 0 < InStr(data.制度名称, ".") Then
					制度名称 = Mid(data.制度名称, Len(fc.s文字関係.Mid_指定文字直前まで(data.制度名称, ".")) + 2)
				Else
					制度名称 = data.制度名称
				End If
				Dim pData As New cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費(System.Guid.NewGuid.ToString, _
				data.制度, 制度名称, data.公費負担者番号, data.公費受給者番号, CStr(data.給付率), data.有効期間_開始, data.有効期間_終了, Me._New公費cnt)
				Me._New公費cnt += 1
				pData._IsUpdate = True
				mData._pCls公費リスト.Add(pData)

			Next
		End If

		For Each data As cデータ_利用者_公費 In Me._My公費_介護
			Dim ST As New m公費情報.KOHI_INF
			' The scheme caption, 法別 and percent come from the scheme lookup for the entry's
			' scheme and end date.
			m公費情報.GetKohiSeido(data.制度, data.有効期間_終了, ST, en.公費情報取得タイプ.制度キー)
			Dim 制度名称 As String = ""
			If 0 < InStr(ST.caption, ".") Then
				制度名称 = Mid(ST.caption, Len(fc.s文字関係.Mid_指定文字直前まで(ST.caption, ".")) + 2)
			Else
				制度名称 = ST.caption
			End If
			Dim pData As New cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費(System.Guid.NewGuid.ToString, _
			fc.s文字関係.To文字列_半角文字数桁固定(CStr(ST.hobetu), 2, True), 制度名称, data.公費負担者番号, data.公費受給者番号, fc.s文字関係.To文字列_半角文字数桁固定(CStr(ST.percent), 3, False), data.有効期間_開始, data.有効期間_終了, Me._New公費cnt)
			Me._New公費cnt += 1
			pData._IsUpdate = True
			mData._pCls公費リスト.Add(pData)
		Next
		Me.s_公費リスト更新()
	End Sub

	Private Sub s_公費リストReSize()

		With クライアントForm
			' More than four rows use the list's preferred height, and four or fewer use a fixed
			' 52. The right column is then re-laid out, because the group height follows the list
			' height.
			If 4 < .List公費情報.Items.Count Then
				.List公費情報.Height = .List公費情報.PreferredHeight
			Else
				.List公費情報.Height = 52
			End If
		End With
		クライアントForm_Resize_フェイスシート_Right(Nothing, Nothing)
	End Sub
	''' <summary>
	''' Sorts the rows ascending with the comparer and stores the sorted copy back into mData. Each
	''' row is then shown as a fixed-width line, and pNo receives its 1-based display position.
	''' </summary>
	Private Sub s_公費リスト更新()
		Dim pData() As cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費

		With クライアントForm
			.List公費情報.Items.Clear()

			pData = mData._pCls公費リスト.ToArray

			Array.Sort(pData, New cCashComparer(Of cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費)(en.ソート順.昇順))

			Me.mData._pCls公費リスト = New List(Of cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費)(pData)

			Dim i As Integer = 0
			For Each d As cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費 In mData._pCls公費リスト
				i += 1
				' Columns are the position padded to 2, then 法別 padded to 2, then the name, 負担者番号,
				' 受給者番号 and 給付率 cut or padded to 24, 8, 7 and 3 half-width characters. For
				' example, position 3 becomes "3" plus one pad space plus the separator.
				Dim sbuf As String = i & fc.s文字関係.RepeatString(2 - Len(CStr(i)), " ") & " " & _
						 d.法別番号 & fc.s文字関係.RepeatString(2 - Len(d.法別番号), " ") & " " & _
						  fc.s文字関係.Mid_半角文字数指定(fc.s文字関係.Mid_半角文字数指定(d.公費名称, 24, True) & fc.s文字関係.RepeatString(24, " "), 24, False) & " " & _
						fc.s文字関係.Mid_半角文字数指定(fc.s文字関係.Mid_半角文字数指定(d.負担者番号, 8, True) & fc.s文字関係.RepeatString(8, " "), 8, False) & " " & _
						fc.s文字関係.Mid_半角文字数指定(fc.s文字関係.Mid_半角文字数指定(d.受給者番号, 7, True) & fc.s文字関係.RepeatString(7, " "), 7, False) & " " & _
						 fc.s文字関係.Mid_半角文字数指定(fc.s文字関係.Mid_半角文字数指定(d.給付率, 3, True) & fc.s文字関係.RepeatString(3, " "), 3, False) & " "

				' A missing date is shown as a blank dotted placeholder, so the columns stay
				' aligned.
				If Not mAdo.isNullDate(d.期間_開始) Then
					sbuf &= fc.d日付関係.和暦簡略Dot表示YMD(d.期間_開始)
				Else
					sbuf &= "   .  .  "
				End If
				sbuf &= "～"
				If Not mAdo.isNullDate(d.期間_終了) Then
					sbuf &= fc.d日付関係.和暦簡略Dot表示YMD(d.期間_終了)
				Else
					sbuf &= "   .  .  "
				End If
				If Not .List公費情報.Items.Contains(sbuf) Then
					' The display text is shown while 更新キー is kept as the internal key. Selection,
					' edit and delete find the row through that key.
					.List公費情報.Items.Add(New cComboData(sbuf, d.更新キー))
				End If
				d.pNo = i
			Next

			Me.s_公費リストReSize()

			' The detail fields are blanked because the rebuilt list has nothing selected.
			.txt公費_法別番号.Text = ""
			.txt公費_名称.Text = ""
			.txt公費_公費負担者番号.Text = ""
			.txt公費_公費受給者番号.Text = ""
			.txt公費_給付率.Text = ""
			.Date公費_期間_開始._My日付 = Nothing
			.Date公費_期間_終了._My日付 = Nothing
			.List公費情報.Refresh()
		End With
	End Sub
	Private Sub s_公費SelectedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		' IsUpdate is restored at the end, so filling the detail fields from a selection does not
		' count as an edit.
		Dim prevIsUpdate As Boolean = Me.IsUpdate
		With クライアントForm
			If TypeOf (.List公費情報.SelectedItem) Is cComboData Then
				Dim cdata As cComboData = CType(クライアントForm.List公費情報.SelectedItem, cComboData)
				For Each d As cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費 In mData._pCls公費リスト
					If d.更新キー = cdata.内部キー Then
						.txt公費_法別番号.Text = d.法別番号
						.txt公費_名称.Text = d.公費名称
						.txt公費_公費負担者番号.Text = d.負担者番号
						.txt公費_公費受給者番号.Text = d.受給者番号
						.txt公費_給付率.Text = d.給付率
						.Date公費_期間_開始._My日付 = d.期間_開始
						.Date公費_期間_終了._My日付 = d.期間_終了
						Exit For
					End If
				Next
			Else
				.txt公費_法別番号.Text = ""
				.txt公費_名称.Text = ""
				.txt公費_公費負担者番号.Text = ""
				.txt公費_公費受給者番号.Text = ""
				.txt公費_給付率.Text = ""
				.Date公費_期間_開始._My日付 = Nothing
				.Date公費_期間_終了._My日付 = Nothing
			End If
		End With
		Me.IsUpdate = prevIsUpdate
	End Sub
	Private Sub s_公費_登録Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		If Me.mData._pCls公費リスト Is Nothing Then
			Me.mData._pCls公費リスト = New List(Of cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費)
		End If
		' Moves the counter above the highest PK_記録書Ⅰ_公費 already in the list. For example, rows
		' numbered 0 and 4 make it 5.
		For Each d As cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費 In mData._pCls公費リスト
			If Me._New公費cnt <= d.PK_記録書Ⅰ_公費 Then
				Me._New公費cnt = d.PK_記録書Ⅰ_公費 + 1
			End If
		Next
		Dim dlg As New dlg訪問看護記録書Ⅰ_公費情報
		dlg.AddHandler_Sub()
		' On OK the new row gets a fresh GUID and the counter value. It is flagged for update, and
		' the record is marked changed.
		If DialogResult.OK = dlg.ShowDialog Then
			Dim pData As New cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費(System.Guid.NewGuid.ToString, _
			dlg.txt公費_法別番号.Text, dlg.txt公費_名称.Text, dlg.txt公費_公費負担者番号.Text, dlg.txt公費_公費受給者番号.Text, dlg.txt公費_給付率.Text, dlg.Date公費_期間_開始._My日付, dlg.Date公費_期間_終了._My日付, Me._New公費cnt)
			pData._IsUpdate = True
			Me.mData._pCls公費リスト.Add(pData)
			Me._New公費cnt += 1
			'リスト更新
			IsUpdate = True
			s_公費リスト更新()
		End If
		dlg.Dispose()
	End Sub
	Private Sub s_公費_編集Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		With クライアントForm
			If .List公費情報.SelectedItem Is Nothing Then
				MsgBox("編集する公費を選択してください")
				Exit Sub
			End If
			Dim dlg As New dlg訪問看護記録書Ⅰ_公費情報
			dlg.AddHandler_Sub()
			' The dialog is prefilled from the detail fields, which show the selected row.
			dlg.m_SetData(.txt公費_法別番号.Text, .txt公費_名称.Text, .txt公費_公費負担者番号.Text, .txt公費_公費受給者番号.Text, .txt公費_給付率.Text, .Date公費_期間_開始._My日付, .Date公費_期間_終了._My日付)
			If DialogResult.OK = dlg.ShowDialog Then
				If TypeOf (.List公費情報.SelectedItem) Is cComboData Then
					Dim cdata As cComboData = CType(クライアントForm.List公費情報.SelectedItem, cComboData)
					For Each d As cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費 In mData._pCls公費リスト
						' The row is matched by 更新キー. A row still holding Integer.MinValue as its
						' number gets the next counter value before its fields are overwritten.
						If d.更新キー = cdata.内部キー Then
							With d
								If Integer.MinValue = .PK_記録書Ⅰ_公費 Then
									.PK_記録書Ⅰ_公費 = Me._New公費cnt
									Me._New公費cnt += 1
								End If
								.法別番号 = dlg.txt公費_法別番号.Text
								.公費名称 = dlg.txt公費_名称.Text
								.負担者番号 = dlg.txt公費_公費負担者番号.Text
								.受給者番号 = dlg.txt公費_公費受給者番号.Text
								.給付率 = dlg.txt公費_給付率.Text
								.期間_開始 = dlg.Date公費_期間_開始._My日付
								.期間_終了 = dlg.Date公費_期間_終了._My日付
								._IsUpdate = True
							End With
							Exit For
						End If
					Next

				End If
				IsUpdate = True
				s_公費リスト更新()
			End If
			dlg.Dispose()
		End With
	End Sub
	Private Sub s_公費_削除Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim d As cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費
		' In debug mode, Shift+click fills the detail fields with test values and deletes nothing.
		If fc._IsDebug() AndAlso My.Computer.Keyboard.ShiftKeyDown Then
			'0000 デバック
			With クライアントForm
				.txt公費_法別番号.Text = "99"
				.txt公費_名称.Text = "デバッグモード"
				.txt公費_公費負担者番号.Text = "99999999"
				.txt公費_公費受給者番号.Text = "9999999"
				.txt公費_給付率.Text = "100"
				.Date公費_期間_開始._My日付 = fc.d日付関係.月初(Today)
				.Date公費_期間_終了._My日付 = fc.d日付関係.月末(Today)
			End With
		Else
			'0001 通常モード
			With クライアントForm

				If mData._pClsDELETE公費リスト Is Nothing Then
					mData._pClsDELETE公費リスト = New List(Of cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費)
				End If
				If .List公費情報.SelectedItem IsNot Nothing Then
					If MsgBoxResult.Yes = MsgBox("選択した公費を削除してよろしいですか？", MsgBoxStyle.YesNo, Nothing) Then
						If TypeOf (.List公費情報.SelectedItem) Is cComboData Then
							Dim cdata As cComboData = CType(.List公費情報.SelectedItem, cComboData)
							' The row is moved from the live list to the delete list. Exit For
							' right after Remove stops the enumeration over the changed list.
							For Each d In mData._pCls公費リスト
								If d.更新キー = cdata.内部キー Then
									mData._pCls公費リスト.Remove(d)
									mData._pClsDELETE公費リスト.Add(d)
									Exit For
								End If
							Next
						End If
						IsUpdate = True
						s_公費リスト更新()
					Else
						Exit Sub
					End If
				Else
					MsgBox("削除する公費を選択してください")
					Exit Sub
				End If
			End With
		End If
	End Sub

	Private mNew公費cnt As Integer
	''' <summary>
	''' Next number handed to a new or renumbered public-expense row.
	''' </summary>
	Private Property _New公費cnt() As Integer
		Get
			Return mNew公費cnt
		End Get
		Set(ByVal value As Integer)
			mNew公費cnt = value
		End Set
	End Property

	Private Function isOK_フィジカルアセスメント行数() As Boolean
		' Wraps the text to the line width and compares the line count with the page limit. With a
		' limit of 10 and 12 wrapped elements, 9 < 11 fails, and the message asks for 2 fewer
		' lines.
		Dim ary() As String = fc.s文字関係.MakeSentence(Me.クライアントForm.Ttxtフィジカルアセスメント._MyText, Me.mData.Intフィジカルアセスメント横文字数, vbNewLine, False, False)
		If mData.Int2ページ目以降行数 - 1 < ary.Length - 1 Then
			MsgBox(String.Format("フィジカルアセスメントの行数がオーバーしています。{0}行減らしてください。", ary.Length - 1 - mData.Int2ページ目以降行数 + 1))
			Return False
		Else
			Return True
		End If
	End Function
	Public Overrides Sub Click_保存ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
		' Both save and print are refused while the text is too long.
		If Me.isOK_フィジカルアセスメント行数() Then
		Else
			Exit Sub
		End If
		MyBase.Click_保存ボタン(sender, e)
	End Sub
	Public Overrides Sub Click_印刷ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
		' Print uses the same line-count check as save.
		If Me.isOK_フィジカルアセスメント行数() Then
		Else
			Exit Sub
		End If
		MyBase.Click_印刷ボタン(sender, e)
	End Sub

	Public Overrides Sub 新規作成のデータ複写後の処理()
		MyBase.新規作成のデータ複写後の処理()
		' After the base copy, the public-expense rows are reloaded. The record is saved right
		' after locking, so that it has its PK.
		Me.mData.s_Load公費()
		If Me.mData._pCls公費リスト.Count > 0 Then
			Me.mData.SaveData_Lock直後(New cAdo(False), True)
			' Each row is re-keyed to the new record's PK, with the next counter number and a new
			' GUID, and is flagged for update.
			For Each 公費 As cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費 In Me.mData._pCls公費リスト
				公費.FK_記録書Ⅰ基準 = Me.mData.PK_記録書Ⅰ基準
				公費.PK_記録書Ⅰ_公費 = Me._New公費cnt
				Me._New公費cnt += 1
				公費.更新キー = System.Guid.NewGuid.ToString
				公費._IsUpdate = True
			Next
		End If
		Me.s_公費リスト更新()
	End Sub

	''' <summary>
	''' Collects every vital-sign problem into one message, shows it once and returns False. If
	''' there is none, the base check decides.
	''' </summary>
	Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
		Dim msg As String = ""
		With クライアントForm
			'血圧
			If "" <> .cmb血圧_高.Text AndAlso "" <> .cmb血圧_低.Text Then
				' High must be numerically greater than low, so 120/120 and 110/120 both fail.
				If fc.ToInt(.cmb血圧_高.Text, False) <= fc.ToInt(.cmb血圧_低.Text, False) Then
					msg += "【初回訪問看護記録：バイタルサイン】" & "血圧の高／低が逆か、同じです" & vbCrLf
				End If
			End If
			' AndAlso binds tighter than OrElse, so this is true exactly when one of the two
			' values is filled.
			If "" <> .cmb血圧_高.Text AndAlso "" = .cmb血圧_低.Text OrElse "" = .cmb血圧_高.Text AndAlso "" <> .cmb血圧_低.Text Then
				'一方のみ入力がある場合は、もう一方の入力を促すメッセージを表示する。
				msg += "【初回訪問看護記録：バイタルサイン】" & "血圧の一方が未入力です。高／低ともに入力してください" & vbCrLf
			End If
			If "" <> .cmb体温.Text Then
				' A temperature is rejected if it converts to 0 or ends with ".", such as "36.".
				If 0 = fc.ToInt(.cmb体温.Text, False) OrElse .cmb体温.Text.EndsWith(".") Then
					msg += "【初回訪問看護記録：バイタルサイン】" & "体温が不正な数値です" & vbCrLf
				End If
			End If
			If "" = .cmb体重.Text AndAlso "" <> .cmb体重_小数点第一位.Text Then
				'体重（整数部）が入力されていない場合は、「体重（整数部）」の入力を促すメッセージ
				msg += "【バイタル】" & "体重が不正な数値です"
			ElseIf "" <> .cmb体重.Text AndAlso "" = .cmb体重_小数点第一位.Text Then
				' A weight without its decimal digit gets "0" selected. This happens even when
				' another check then fails.
				.cmb体重_小数点第一位.SelectedIndex = .cmb体重_小数点第一位.FindString("0")
			End If
		End With
		If "" <> msg Then
			MsgBox(msg)
			Return False
		End If

		Return MyBase.IsDataOK(isNew)
	End Function

End Class
