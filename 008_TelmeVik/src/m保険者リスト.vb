' Builds and shows the single insurer list window, with insurers from the cache manager grouped
' under kana-row header rows, and reacts to clicks, option changes and cache updates. make保険者リスト
' fills HokensyaList from mCashManager.mHokensyaJoho, and RenewHokensyaList turns that array into
' MyNameList items, updating them in place or rebuilding them. Disp行情報 draws each row from
' HokensyaList by index, so the list items and the array must stay in the same order. Option
' fields are compared with their old* snapshots in isNeedRenew to decide whether a rebuild is due.
' The shared selected key in mFirstCare_共通情報 links this list to the client class.
Option Strict On
Option Explicit On

Module m保険者リスト

	Private YOMI_KANA As String = "　あかさたなはまやらわ"

	''' <summary>
	''' Kana filter index: 1 shows every row with headers, and n greater than 1 keeps only kana row
	''' n-1 (2 is あ, 12 is the catch-all row).
	''' </summary>
	Public HokensyaListOptionYomi As Integer = 1
	''' <summary>
	''' Starts at -1 so the first isNeedRenew call always sees a change.
	''' </summary>
	Private oldHokensyaListOptionYomi As Integer = -1
	Public HokensyaListOptionNengetu As DateTime = CDate(Nothing)
	Private oldHokensyaListOptionNengetu As DateTime = CDate(Nothing)
	''' <summary>
	''' True lists entries whose IsYuko is True; the 無効 checkbox sets it to the opposite of its
	''' checked state.
	''' </summary>
	Public HokensyaListOptionYuko As Boolean = True
	Private oldHokensyaListOptionYuko As Boolean = True
	Public HokensyaListOptionSyurui As Integer = 0
	Private oldHokensyaListOptionSyurui As Integer = 0
	''' <summary>
	''' Header rows and insurer rows in display order; header rows have a tab-prefixed key.
	''' </summary>
	Public HokensyaList As cデータ_保険者()

	''' <summary>
	''' Number of insurers that match the validity option, counted before the kana filter; the
	''' footer shows it.
	''' </summary>
	Public HokensyaList全保険者数 As Integer
	Public 優先HokensyaList() As List(Of cデータ_保険者)
	''' <summary>
	''' Last accepted 基準年月 combo item, used to restore the combo when the client cancels a change.
	''' </summary>
	Private m選択済_基準年月データ As cComboData

	''' <summary>
	''' Key of the row accepted by the last click; Disp行情報 draws it as selected, and
	''' RenewHokensyaList moves it into the shared selected key and clears it.
	''' </summary>
	Public Click保険者_内部キー As String

	''' <summary>
	''' Reentrancy guard so that a client callback raised from a click cannot start the click
	''' handler again.
	''' </summary>
	Private mIs再帰呼び出し回避 As Boolean = False

	''' <summary>
	''' Creates the form only once, registers it and its show delegate in the shared form lists, and
	''' wires its events; the 基準年月 controls are always left hidden.
	''' </summary>
	Public Sub 保険者リスト_Init(ByVal cmb基準年月 As ComboBox)
		'保険者リストフォームは、１つしかない
		If 保険者リストForm Is Nothing Then
			保険者リストForm = New f保険者リスト
			保険者リストForm.Icon = fc.iアイコン関係.Getアイコン()
			保険者リストForm.Tag = en.XXリスト表示.保険者情報リスト.ToString
			AddHandlerSub_保険者リストForm()

			XXリストForm_リスト.Add(保険者リストForm)
			XXリストForm_Show_リスト.Add(New ShowXXリスト(AddressOf Show保険者リスト))
		End If

		If Not cmb基準年月 Is Nothing Then
			'<<============　アプリケーション依存　============>>
			利用者リスト_make基準年月コンボ(cmb基準年月, CDate(Nothing))
		End If
		保険者リストForm.cmb基準年月.Visible = False
		保険者リストForm.lbl基準年月.Visible = False

	End Sub

	'********************************************************************************
	'*  機能　　：保険者リストフォームの表示・非表示。
	'********************************************************************************
	Public Sub Show保険者リスト(ByVal isVisible As Boolean)

		' Does nothing until 保険者リスト_Init has created the form.
		If 保険者リストForm Is Nothing Then Exit Sub

		With 保険者リストForm
			' Child controls are hidden while visibility and position change, then shown again at
			' the end.
			.MyBtnLeft.Visible = False
			.MyBtnRight.Visible = False

			.chk無効.Visible = False
			.cmb基準年月.Visible = False
			.lbl基準年月.Visible = False
			.MyNameList1.Visible = False

			.Visible = isVisible

			If isVisible = False Then
				.TopMost = False
			Else
				.Icon = fc.iアイコン関係.Getアイコン()

				' Size and position are set only on the first show; later shows keep wherever the
				' user moved the window.
				If Is保険者リスト座標初期化済み = False Then
					Is保険者リスト座標初期化済み = True
					.Width = 250
					.Height = 663
					Dim wPoint As Point = New Point
					With メインフレームForm
						' Right of the main frame plus one frame border, clamped to the work area,
						' minus the staff list width; e.g. Left 0, Width 1000, border 4, staff
						' list 250, work area right 1280 gives min(1254, 1280) - 250 = 1004.
						wPoint.X = Math.Min( _
										.Left + .Width + (Win32API.GetSystemMetrics(Win32API.SystemMetrics.SM_CXFRAME) * 1) + 職員リストForm.Width, _
										My.Computer.Screen.WorkingArea.Left + My.Computer.Screen.WorkingArea.Width) _
										- 職員リストForm.Width
						' Places the window 70 pixels below the main frame's top, measured
						' relative to the work area top.
						wPoint.Y = .Top + 70 - My.Computer.Screen.WorkingArea.Top
					End With
					.Location = wPoint
				End If
			End If

			.chk無効.Visible = True
			.cmb基準年月.Visible = False
			.lbl基準年月.Visible = False
			.chk無効.Visible = True
			.MyNameList1.Visible = True
		End With
	End Sub

	''' <summary>
	''' Draws one list row: a tab-prefixed key draws a kana group header, and any other key draws
	''' the insurer at the same index in HokensyaList.
	''' </summary>
	Public Sub Disp行情報(ByVal sender As MyButton, _
						  ByVal Index As Integer, _
						  ByVal g As Graphics, _
						  ByVal Status As en.ボタン_表示状態, _
						  ByRef cd As cComboData, _
						  ByRef isNoDisp As Boolean)
		isNoDisp = True
		With cd
			' Header keys look like a tab followed by "か行 3名", as built and counted in make保険者リスト.
			If "" & vbTab = Mid(.内部キー, 1, 1) Then
				isNoDisp = True
				Dim t文字 As String
				t文字 = Mid(.内部キー, 2)
				' The catch-all group has an empty kana letter, so its text starts with "行" and is
				' shown as "その他行".
				If "行" = Mid(t文字, 1, 1) Then
					t文字 = "その他" & Mid(t文字, 2)
				End If
				Dim t詳細文字 As String = ""
				' Splits at the first space: "か行 3名" gives the bold title "か行 " at x 10 and the
				' count " 3名" at x 60.
				If InStr(t文字, " ") > 0 Then
					t詳細文字 = Mid(t文字, InStr(t文字, " "))
					t文字 = Mid(t文字, 1, InStr(t文字, " "))
				End If
				fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height - 1, _
										System.Drawing.Color.FromArgb(212, 216, 220), _
										System.Drawing.Color.FromArgb(228, 230, 233))
				fc.gグラフィック関係.draw直線(g, 0, sender.Height - 1, sender.Width, sender.Height - 1, _
							System.Drawing.Color.FromArgb(0, 153, 255), 1)
				fc.gグラフィック関係.draw文字列(g, 10, 2, t文字, Color.Black, "ＭＳ ゴシック", 9, True)
				fc.gグラフィック関係.draw文字列(g, 60, 2, t詳細文字, Color.Black, "ＭＳ ゴシック", 9, False)
			Else
				' Relies on the list items having been built one-to-one and in order from
				' HokensyaList.
				Dim JBdat As cデータ_保険者 = HokensyaList(Index + 0)

				Dim i表面色 As System.Drawing.Color = System.Drawing.Color.FromArgb(&HF7, &HFA, &HFE)
				Dim ForeColor As System.Drawing.Color = System.Drawing.Color.Black

				Dim State As en.ボタン_表示状態 = Status
				' The row that was last clicked is drawn as selected whatever state the list
				' passes in.
				If Click保険者_内部キー = cd.内部キー Then
					State = en.ボタン_表示状態.選択
				End If

				Select Case State
					Case en.ボタン_表示状態.通常
					Case en.ボタン_表示状態.選択
						i表面色 = System.Drawing.Color.FromArgb(192, 192, 192)

						ForeColor = System.Drawing.Color.White
					Case en.ボタン_表示状態.フォーカス
						i表面色 = System.Drawing.Color.FromArgb(225, 241, 253)

				End Select
				fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, _
										 sender.Width, sender.Height, _
										 i表面色, _
										 i表面色, 1)

				Dim YPoint As Integer = 2
				Dim XPoint As Integer
				Dim sMesg As String
				Dim iColor As System.Drawing.Color
				XPoint = 2
				iColor = System.Drawing.Color.Black
				sMesg = JBdat.保険者番号 & " " & JBdat.保険者名
				fc.gグラフィック関係.draw文字列(g, XPoint, YPoint, sMesg, iColor, "ＭＳ ゴシック", 9, False)

				XPoint = 0
				sMesg = ""
				ForeColor = System.Drawing.Color.Black
				If Status <> en.ボタン_表示状態.選択 Then
					ForeColor = Run.Get背景色と枠色(MajorNo)
				End If
				fc.gグラフィック関係.draw文字列(g, XPoint, YPoint, sMesg, ForeColor, "ＭＳ ゴシック", 9, False)
			End If
		End With
	End Sub

	''' <summary>
	''' Must run only once per form instance, otherwise each handler would fire several times;
	''' 保険者リスト_Init calls it only when it creates the form.
	''' </summary>
	Public Sub AddHandlerSub_保険者リストForm()
		With 保険者リストForm
			AddHandler .MyNameList1._MyClicking, AddressOf 保険者リストForm_MyClicking
			AddHandler .MyNameList1._MyClick, AddressOf 保険者リストForm_MyClick
			AddHandler .MyNameList1._MySelectYomi, AddressOf 保険者リストForm_MySelectYomi

			AddHandler .chk無効.Click, AddressOf 保険者リストForm_無効_Click
			AddHandler .cmb基準年月.SelectedIndexChanged, AddressOf 保険者リストForm_基準年月_Click
		End With

	End Sub

	''' <summary>
	''' Decides whether a click may go ahead; header rows are never selectable, and the client class
	''' may also cancel.
	''' </summary>
	Private Sub 保険者リストForm_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData, ByRef クリック直前のObj As cComboData, ByRef クリックされようとしているObj As cComboData)

		If クライアントClass Is Nothing Then Exit Sub

		If Mid(クリックされようとしているObj.内部キー, 1, 1) = vbTab Then
			isCancel = True
			Exit Sub
		End If

		クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)
		' The key is recorded only for an accepted click, so a cancelled click leaves the
		' highlight where it was.
		If isCancel = False Then
			If obj Is Nothing = False Then
				Click保険者_内部キー = obj.内部キー
			End If
		End If

	End Sub

	''' <summary>
	''' Passes the clicked key to the client class, but only when it differs from the current shared
	''' selection.
	''' </summary>
	Private Sub 保険者リストForm_MyClick(ByVal Index As Integer, ByRef obj As cComboData)

		If クライアントClass Is Nothing Then Exit Sub
		If mIs再帰呼び出し回避 = True Then Exit Sub

		mIs再帰呼び出し回避 = True

		' Clicking the already selected insurer does nothing.
		If mFirstCare_共通情報.Selected保険者Key = obj.内部キー Then
		Else
			mFirstCare_共通情報.Selected保険者Key = obj.内部キー
			クライアントClass.カテゴリ別共通リスト_Click(obj.内部キー)
		End If

		mIs再帰呼び出し回避 = False

	End Sub

	''' <summary>
	''' Index is the kana button chosen; see HokensyaListOptionYomi for how it is read.
	''' </summary>
	Private Sub 保険者リストForm_MySelectYomi(ByVal Index As Integer)

		HokensyaListOptionYomi = Index

		RenewHokensyaList(isRenew:=True)
	End Sub

	''' <summary>
	''' Reverts the combo when the client class cancels; otherwise it reads the item key as a date
	''' and rebuilds the list only if the date changed.
	''' </summary>
	Private Sub 保険者リストForm_基準年月_Click(ByVal sender As Object, ByVal e As System.EventArgs)

		Dim cmb As ComboBox = CType(sender, ComboBox)
		If cmb.Visible = False Then Exit Sub
		If cmb.SelectedIndex < 0 Then Exit Sub
		Dim temp基準年月 As DateTime

		Dim b As Boolean = False
		クライアントClass.カテゴリ別共通リスト_Clicking(b)
		' Putting the previous item back keeps the combo in line with the list that is shown.
		If b = True Then
			cmb.SelectedItem = m選択済_基準年月データ
		Else
			m選択済_基準年月データ = CType(cmb.SelectedItem, cComboData)
			temp基準年月 = CDate(m選択済_基準年月データ.内部キー)
			If temp基準年月 <> HokensyaListOptionNengetu Then
				HokensyaListOptionNengetu = temp基準年月
				RenewHokensyaList(isRenew:=True)
			End If
		End If

	End Sub

	''' <summary>
	''' Ignores clicks while the checkbox is hidden; a checked box means invalid insurers are
	''' listed.
	''' </summary>
	Private Sub 保険者リストForm_無効_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim chk As CheckBox = CType(sender, CheckBox)
		If chk.Visible = False Then Exit Sub

		Dim temp無効Check As Boolean = Not chk.Checked

		If temp無効Check <> HokensyaListOptionYuko Then
			HokensyaListOptionYuko = temp無効Check
			RenewHokensyaList(isRenew:=True)
		End If
	End Sub

	''' <summary>
	''' Linear search of the current list items by key; a key that is not found clears the selection
	''' instead.
	''' </summary>
	Public Sub SelectHokensyaList(ByVal 保険者コード As String)

		Dim ii As Integer
		Dim obj As cComboData
		For ii = 0 To 保険者リストForm.MyNameList1.MySelectList1.List.Count - 1
			obj = 保険者リストForm.MyNameList1.MySelectList1.List(ii)
			If obj.内部キー = 保険者コード Then
				保険者リストForm.MyNameList1.MySelectList1.ListIndex = ii
				mFirstCare_共通情報.Selected保険者Key = 保険者コード
				Exit Sub
			End If
		Next

		UnSelectHokensyaList()
	End Sub

	''' <summary>
	''' Clears the click highlight, the list cursor and the shared selected key together so they
	''' stay consistent.
	''' </summary>
	Public Sub UnSelectHokensyaList()
		Click保険者_内部キー = ""
		保険者リストForm.MyNameList1.MySelectList1.ListIndex = -1
		mFirstCare_共通情報.Selected保険者Key = ""
	End Sub

	''' <summary>
	''' Replaces each non-empty entry with the cache's current record for its 保険者番号 and repaints,
	''' without changing the list structure.
	''' </summary>
	Public Sub RefreshHokensyaList()
		Dim ii As Int32
		For ii = 0 To UBound(HokensyaList)
			If HokensyaList(ii) Is Nothing = True Then Continue For
			HokensyaList(ii) = mCashManager.Get保険者情報(HokensyaList(ii).保険者番号)
		Next
		保険者リストForm.MyNameList1.Refresh()
	End Sub

	''' <summary>
	''' Returns True when the cache reported any insurer change, whether or not the list was
	''' updated; the cache flag is reset to 更新なし on every path, so a change skipped with isNoUpdate
	''' is not reported again.
	''' </summary>
	Public Function キャッシュ自動更新(ByVal isNoUpdate As Boolean) As Boolean
		キャッシュ自動更新 = False

		If mCashManager.IsCash更新あり_保険者情報 = en.キャッシュ更新状態.更新あり Then
			If isNoUpdate = False Then
				' Keeps the old array length so a change in the number of entries can force a full
				' rebuild.
				Dim OldCount As Integer = If(HokensyaList Is Nothing, 0, UBound(HokensyaList) + 1)
				make保険者リスト()
				'<<============　アプリケーション依存　============>>
				RefreshHokensyaList()

				make保険者リスト()
				If OldCount <> UBound(HokensyaList) + 1 Then
					RenewHokensyaList(isRenew:=True)
				Else
					Dim wBool As Boolean = False
					Dim ListIndex As Integer = -1
					' Compares the keys of the non-empty entries, in order, with the current list
					' items; any mismatch means the order changed and a full rebuild is needed,
					' otherwise a repaint is enough.
					For ii As Integer = 0 To (HokensyaList.Length - 1)
						If HokensyaList(ii) Is Nothing = True Then Continue For

						ListIndex = ListIndex + 1
						If 保険者リストForm Is Nothing = False Then
							If ListIndex < 保険者リストForm.MyNameList1.MySelectList1.List.Count Then
								If HokensyaList(ii).保険者番号 <> 保険者リストForm.MyNameList1.MySelectList1.List(ListIndex).内部キー Then
									wBool = True
									Exit For
								End If
							End If

						End If
					Next

					If wBool = True Then
						RenewHokensyaList(isRenew:=True)
					Else
						RefreshHokensyaList()
					End If
				End If
			End If

			キャッシュ自動更新 = True
		ElseIf mCashManager.IsCash更新あり_保険者情報 = en.キャッシュ更新状態.更新_レコード増減あり Then
			If isNoUpdate = False Then
				RenewHokensyaList(isRenew:=True)
			End If

			キャッシュ自動更新 = True
		End If

		mCashManager.IsCash更新あり_保険者情報 = en.キャッシュ更新状態.更新なし
		Exit Function
	End Function

	''' <summary>
	''' With isRenew True the cache step only clears its flag, and a full rebuild follows; with
	''' False the cache step decides what to update.
	''' </summary>
	Public Sub RenewCashAndHokensyaList(Optional ByVal isRenew As Boolean = False)

		キャッシュ自動更新(isRenew)

		If isRenew = True Then
			RenewHokensyaList(isRenew:=isRenew)
		End If
	End Sub

	''' <summary>
	''' Optional arguments below zero leave MajorNo, MinorNo and PageNo unchanged; isRenew forces a
	''' full clear and re-add.
	''' </summary>
	Public Sub RenewHokensyaList(Optional ByVal iMajorNo As en.タブボタン_番号 = en.タブボタン_番号.非初期化, _
								 Optional ByVal iMinorNo As en.タブシート_番号 = en.タブシート_番号.非初期化, _
								 Optional ByVal iPageNo As Integer = -1, _
								 Optional ByVal isRenew As Boolean = False)
		Dim ii As Integer

		' Creates the form the first time a renew is asked for.
		Call 保険者リスト_Init(Nothing)

		' A pending clicked key becomes the shared selection so the row can be found again after
		' the rebuild.
		If Click保険者_内部キー <> "" Then
			mFirstCare_共通情報.Selected保険者Key = Click保険者_内部キー
			Click保険者_内部キー = ""
		End If

		If 保険者リストForm Is Nothing = False Then

			' Also takes a snapshot of the current options, so later calls compare against this
			' one.
			If isNeedRenew(isRenew) = False Then Exit Sub
			Dim m As MyNameList = 保険者リストForm.MyNameList1
			If m Is Nothing Then
				MsgBox("MyNameListのインスタンスがNothing")
				If _IsDebug() Then Stop
			End If

			If iMajorNo >= 0 Then
				MajorNo = iMajorNo
			End If
			If iMinorNo >= 0 Then
				MinorNo = iMinorNo
			End If
			If iPageNo >= 0 Then
				PageNo = iPageNo
			End If

			With m
				make保険者リスト()
				'-------------------------------------
				'   リスト全体再作成？
				'-------------------------------------
				If (.ListCount = 0) Or (isRenew = True) Then
					'あとで再描画する。
					isRenew = True
					' An empty list is always rebuilt in full, which also turns on the reselection
					' step below.
					.ListClear()
				End If

				.BeginUpdate()

				'------------------------------------
				'   情報のセットと削除
				'------------------------------------
				Dim iListIndex As Integer = 0				'ｿｰｽのHokensyaListの最新インデックス。
				Dim FindIndex As Integer = -1				'検索完了のインデックス。
				Dim ListCount As Integer = .ListCount()	'現在の項目数。

				' Builds one item per non-empty entry; iListIndex counts the items written so far.
				For Each JBdat As cデータ_保険者 In HokensyaList
					If JBdat Is Nothing = False Then

						Dim iTitle As String = JBdat.保険者名
						Dim iTitleColor As Drawing.Color = System.Drawing.Color.Black
						Dim iBackColor As Drawing.Color = Run.Get背景色と枠色(MajorNo)

						Dim wcd As cComboData
						wcd = New cComboData(" ", JBdat.更新キー)
						wcd.表示テキスト情報 = New List(Of cComboData.ComboTextItem)
						Dim TextInfo As cComboData.ComboTextItem

						'ヨミ固定サイズ
						TextInfo = New cComboData.ComboTextItem
						TextInfo.表示位置 = 2
						TextInfo.表示色 = iTitleColor
						' The text is a space followed by the first 8 characters of the name, e.g.
						' " 東京都国民健康保" for a longer name.
						TextInfo.表示テキスト = String.Format("{0} {1}", "", Mid(iTitle, 1, 8))
						wcd.表示テキスト情報.Add(TextInfo)

						' Without a full rebuild, existing items are overwritten by position and
						' items past the old count are appended.
						If isRenew = True Then
							.ListAdd(wcd)
						Else
							If iListIndex >= ListCount Then
								.ListAdd(wcd)
							Else
								.ListUpd(iListIndex, wcd)
							End If
						End If

						If JBdat.更新キー = mFirstCare_共通情報.Selected保険者Key Then
							FindIndex = iListIndex
						End If
						iListIndex = iListIndex + 1
					End If
				Next
				' Removes leftover items from iListIndex up to the old end; e.g. 20 old items and
				' 15 new entries delete items 19 down to 15.
				If UBound(HokensyaList) - 1 < .ListCount Then
					For ii = .ListCount - 1 To iListIndex Step -1
						.ListDel(ii)
					Next
				End If

				.EndUpdate()
				'---------------------------------------
				'   選択インデックスが、変わる場合のみ
				'---------------------------------------
				If isRenew = True Then
					' The cursor is moved only after a full rebuild; in-place updates keep the
					' current cursor.
					If FindIndex >= 0 Then
						.ListIndex = FindIndex
					End If
				End If
			End With
		End If
	End Sub

	''' <summary>
	''' True when a rebuild is forced or when the kana, type or base month option changed since the
	''' last call; the validity option is not compared here, and its handler passes isRenew instead.
	''' </summary>
	Private Function isNeedRenew(ByVal isRenew As Boolean) As Boolean
		isNeedRenew = False
		If isRenew = True Then
			isNeedRenew = True
		End If
		If (HokensyaListOptionYomi <> oldHokensyaListOptionYomi) Or
				(HokensyaListOptionSyurui <> oldHokensyaListOptionSyurui) Or
				(HokensyaListOptionNengetu <> oldHokensyaListOptionNengetu) Then
			isNeedRenew = True
		End If

		oldHokensyaListOptionYomi = HokensyaListOptionYomi
		oldHokensyaListOptionSyurui = HokensyaListOptionSyurui
		oldHokensyaListOptionNengetu = HokensyaListOptionNengetu
		oldHokensyaListOptionYuko = HokensyaListOptionYuko
	End Function

	''' <summary>
	''' Builds HokensyaList from the cache: it filters by validity and kana row, adds a header
	''' before each kana row, then writes the row count into each header.
	''' </summary>
	Private Sub make保険者リスト()
		Dim iListIndex, FindIndex As Integer

		Dim JBdat_Temp As cデータ_保険者()
		' One slot per cached record plus room for headers: 11 extra when every row is shown, and
		' fewer when a single row is shown.
		ReDim JBdat_Temp(UBound(mCashManager.mHokensyaJoho) + 2)
		If 1 = HokensyaListOptionYomi Then
			ReDim JBdat_Temp(UBound(mCashManager.mHokensyaJoho) + 11)
		End If
		iListIndex = -1
		Dim yomi_kana_exit(11) As Boolean
		yomi_kana_exit(0) = False
		yomi_kana_exit(1) = False
		yomi_kana_exit(2) = False
		yomi_kana_exit(3) = False
		yomi_kana_exit(4) = False
		yomi_kana_exit(5) = False
		yomi_kana_exit(6) = False
		yomi_kana_exit(7) = False
		yomi_kana_exit(8) = False
		yomi_kana_exit(9) = False
		yomi_kana_exit(10) = False
		yomi_kana_exit(11) = False

		' Index 0 stays empty; indexes 1 to 10 hold the first letters, voiced forms included, of
		' rows あ to わ.
		Dim yomi_kana(11 - 1) As String
		yomi_kana(0) = ""
		yomi_kana(1) = "あいうえお"
		yomi_kana(2) = "かきくけこがぎぐげご"
		yomi_kana(3) = "さしすせそざじずぜぞ"
		yomi_kana(4) = "たちつてとだぢづでど"
		yomi_kana(5) = "なにぬねの"
		yomi_kana(6) = "はひふへほばびぶべぼぱぴぷぺぽ"
		yomi_kana(7) = "まみむめも"
		yomi_kana(8) = "やゆよ"
		yomi_kana(9) = "らりるれろ"
		yomi_kana(10) = "わ"

		HokensyaList全保険者数 = 0
		Dim Inx As Integer
		Dim IsJoken As Boolean
		Dim FindID As Integer
		For Inx = 0 To mCashManager.mHokensyaJoho.Length - 1
			If mCashManager.mHokensyaJoho(Inx) Is Nothing = False Then
				With mCashManager.mHokensyaJoho(Inx)

					' Scans rows 10 down to 1 for the first kana of the reading, converted to
					' full-width hiragana; an empty reading or a letter found in no row gives 0,
					' which then becomes 11.
					FindID = 10
					Do
						If "" = .保険者名かな Then
							FindID = 0
							Exit Do
						End If
						If InStr(yomi_kana(FindID), fc.s文字関係.To全角ひらがな(Mid(.保険者名かな, 1, 1))) > 0 Then
							Exit Do
						End If
						FindID = FindID - 1
					Loop While FindID >= 1
					If FindID = 0 Then FindID = 11

					IsJoken = True
					If .IsYuko <> HokensyaListOptionYuko Then
						IsJoken = False
					End If
					If IsJoken = True Then
						HokensyaList全保険者数 = HokensyaList全保険者数 + 1
					End If
					' With a kana filter, only insurers whose row equals the option minus 1 are
					' kept; e.g. option 3 keeps row 2, か.
					If HokensyaListOptionYomi > 1 Then
						If FindID > 0 AndAlso _
						 ((HokensyaListOptionYomi = 1) Or (FindID = (HokensyaListOptionYomi - 1))) Then
						Else
							IsJoken = False
						End If
					End If
					If IsJoken = True Then
						If yomi_kana_exit(FindID) = False Then
							Dim JBdat As New cデータ_保険者
							Dim jj As Integer = 1
							' In the all-rows mode, headers are added for every row up to this one
							' that has none yet, so rows with no insurers still get headers in
							' order.
							If HokensyaListOptionYomi = 1 Then
								jj = 1
							Else
								jj = FindID
							End If
							For kk As Integer = jj To FindID
								If yomi_kana_exit(kk) = False Then
									yomi_kana_exit(kk) = True
									iListIndex = iListIndex + 1
									JBdat = New cデータ_保険者
									With JBdat
										' Row 2 gives a key of a tab plus "か行"; row 11 is past the
										' end of the letter string, so it gives a tab plus "行".
										.更新キー = vbTab & Mid("あかさたなはまやらわ", kk, 1) & "行"
									End With
									JBdat_Temp(iListIndex) = JBdat
								End If
							Next
						End If
						iListIndex = iListIndex + 1
						JBdat_Temp(iListIndex) = mCashManager.mHokensyaJoho(Inx)
					End If
				End With
			End If
		Next
		' In the all-rows mode, headers for rows that had no insurer at all are added at the end.
		If HokensyaListOptionYomi = 1 Then
			For Inx = 1 To yomi_kana_exit.Length() - 1
				If yomi_kana_exit(Inx) = False Then
					iListIndex = iListIndex + 1
					Dim JBdat As New cデータ_保険者
					With JBdat
						.更新キー = vbTab & Mid("あかさたなはまやらわ", Inx, 1) & "行"
					End With
					JBdat_Temp(iListIndex) = JBdat
				End If
			Next
		End If
		' Trims the array to the entries actually written.
		ReDim Preserve JBdat_Temp(iListIndex)
		iListIndex = 0
		' Walks backwards counting the entries after each header up to the next header, then
		' appends the count; e.g. three insurers under か give "か行 3名".
		For Inx = UBound(JBdat_Temp) To 0 Step -1
			If vbTab = Mid(JBdat_Temp(Inx).保険者番号, 1, 1) Then
				'詰まっている名前数を確定
				With JBdat_Temp(Inx)
					.保険者番号 = .保険者番号 & " " & CStr(iListIndex) & "名"
				End With
				iListIndex = 0
			Else
				iListIndex = iListIndex + 1
			End If
		Next
		FindIndex = 0
		' Copies the finished array into the public list read by RenewHokensyaList and Disp行情報.
		ReDim HokensyaList(JBdat_Temp.Length() - 1)
		FindIndex = 0
		For Inx = 0 To JBdat_Temp.Length() - 1
			HokensyaList(FindIndex + Inx) = JBdat_Temp(Inx)
		Next
	End Sub

	''' <summary>
	''' Draws the column header panel: a gradient, a 2-pixel bottom strip in the surface colour, and
	''' two captions.
	''' </summary>
	Public Sub 保険者リスト_ヘッダ描画(sender As My3Dパネル, g As Graphics, i表面色 As System.Drawing.Color)
		fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height, _
									System.Drawing.Color.FromArgb(212, 216, 220), _
									System.Drawing.Color.FromArgb(228, 230, 233))
		fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, sender.Height - 2, sender.Width, sender.Height, _
									i表面色, i表面色, 1)

		fc.gグラフィック関係.draw文字列(g, 2, 4, "保険者番号", System.Drawing.Color.Black, "ＭＳ ゴシック", 9, True)
		fc.gグラフィック関係.draw文字列(g, 90, 4, "保険者名", System.Drawing.Color.Black, "ＭＳ ゴシック", 9, True)
	End Sub

	''' <summary>
	''' Draws the footer with the total right-aligned, leaving an 8-pixel margin from the right
	''' edge.
	''' </summary>
	Public Sub 保険者リスト_フッタ描画(sender As My3Dパネル, g As Graphics, i表面色 As System.Drawing.Color)
		fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, sender.Width, sender.Height, i表面色, i表面色, 1)
		Dim SS As String = ""
		Dim SF As New System.Drawing.Font("ＭＳ ゴシック", 9, FontStyle.Regular)
		Dim MesSizeF As New System.Drawing.SizeF
		' "##,##0" groups thousands and keeps one digit, e.g. 1234 gives "1,234" and 0 gives "0".
		SS = "全保険者数：" & Format(HokensyaList全保険者数, "##,##0") & "件"

		MesSizeF = g.MeasureString(SS, SF)
		fc.gグラフィック関係.draw文字列(g, sender.Width - CInt(MesSizeF.Width) - 8 _
				, 4, SS, System.Drawing.Color.Black, SF)
		SF.Dispose()
	End Sub

End Module
