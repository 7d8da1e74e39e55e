' Drives the monthly schedule balloon screen for the rental-equipment service: it builds the form,
' loads the saved schedule into it, and turns each edit back into a recalculated schedule. The
' constructor creates the form, wires its change events and copies per-day calendar flags and care
' levels. 初期表示処理 fills the controls and then runs InvokeScreen2Data once. InvokeScreen2Data reads
' the controls into the schedule object, validates the product code and the care level on the
' first and last selected days, and then either shows an error or rebuilds the schedule. All four
' event-driven methods share mIsScreen2Dataの処理中 as a reentrancy guard, so control writes made
' inside one of them do not start another.
Option Strict On

Public Class c吹き出し_月間_67_予防福祉用具
	Inherits c吹き出し_画面_共通

	Public WithEvents クライアントForm As f吹き出し_67_予防福祉用具
	Public mData As c吹き出し_データ_共通
	''' <summary>
	''' Per-day care level indexed 0–31 by day of month, with index 0 unused; it is filled from the
	''' user's insurance data in the constructor and read by Createサービス種類別スケジュール.
	''' </summary>
	Private m要介護度リスト(31) As String
	''' <summary>
	''' Allocated 0–31 in the constructor; it stays all False when the caller passes Nothing, and is
	''' handed to 初期表示_共通.
	''' </summary>
	Private m提供票日付リスト() As Boolean

	''' <summary>
	''' Starts True so that TextChanged events raised while the form is built and filled are
	''' ignored; 初期表示処理 clears it before the first real recalculation.
	''' </summary>
	Private mIsScreen2Dataの処理中 As Boolean = True

#Region " コンストラクタ 月間 "

	''' <summary> 
	''' [月間]コンストラクタ
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' <history>
	''' </history>
	Sub New(ByRef iスケジュールデータ As c月間スケジュール67_予防福祉用具,
					ByRef riyosyaInf As c請求_利用者情報,
					ByRef i提供票_日付リスト() As Boolean,
					ByVal i中山間地域事業所リスト As List(Of String), _
					ByVal i中山間地域利用者リスト As List(Of String), _
					ByVal iスケジュール内全事業所リスト As List(Of String)
	)

		m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)

		クライアントForm = New f吹き出し_67_予防福祉用具()
		' The current Run.クライアントForm is kept in SaveクライアントForm before this form replaces it.
		Run.SaveクライアントForm = Run.クライアントForm : Run.クライアントForm = クライアントForm
		' Handlers are attached before any data is loaded, which is safe because the guard flag is
		' still True.
		Me.AddHandler_Sub()

		mData = New c吹き出し_データ_共通(MyBase.CreateControlList(), riyosyaInf, CType(iスケジュールデータ, c請求_基本), Nothing)

		チェック用中山間地域事業所リスト = i中山間地域事業所リスト
		チェック用中山間地域利用者リスト = i中山間地域利用者リスト
		チェック用スケジュール内全事業所リスト = iスケジュール内全事業所リスト

		'----------------------------------------------------------
		'実績表示用 施設利用票・提供票 表示フラグのコピー
		ReDim Me.m提供票日付リスト(31)
		' When no flag list is passed, the calendar's Enabled state is left as the form set it.
		If i提供票_日付リスト Is Nothing = False Then
			クライアントForm.dateカレンダー.Enabled = True
			For i As Int32 = 1 To 31
				Me.m提供票日付リスト(i) = i提供票_日付リスト(i)
			Next
		End If

		For i As Int32 = 1 To 31
			m要介護度リスト(i) = riyosyaInf.保険証情報.要介護リスト(i)
		Next
		' With the debug other-info tab hidden, the rental master panel moves up 27 pixels.
		If PropIni.IsDebug_その他情報タブ表示 = False Then
			クライアントForm.base福祉用具貸与マスター用.Top -= 27
		End If
	End Sub

#End Region

#Region " [オーバーライド]フォーム上の共通コントロールの取得 "

	Overrides ReadOnly Property 画面_base背景() As System.Windows.Forms.PictureBox
		Get
			Return クライアントForm.base背景
		End Get
	End Property

	Overrides ReadOnly Property 画面_picタイトル() As System.Windows.Forms.PictureBox
		Get
			Return クライアントForm.picタイトル
		End Get
	End Property
	Overrides ReadOnly Property 画面_lblサービス種類タイトル() As System.Windows.Forms.Label
		Get
			Return クライアントForm.lblサービス種類タイトル
		End Get
	End Property

	Overrides ReadOnly Property 画面_dateカレンダー() As MyCalendar
		Get
			Return クライアントForm.dateカレンダー
		End Get
	End Property
	''' <summary>
	''' This screen has no time inputs, so both time properties return Nothing.
	''' </summary>
	Overrides ReadOnly Property 画面_text開始時間() As MyTime
		Get
			Return Nothing
		End Get
	End Property

	Overrides ReadOnly Property 画面_text終了時間() As MyTime
		Get
			Return Nothing
		End Get
	End Property
	Overrides ReadOnly Property 画面_lbl開始日() As My3Dパネル
		Get
			Return クライアントForm.lbl開始日
		End Get
	End Property
	Overrides ReadOnly Property 画面_lbl終了日() As My3Dパネル
		Get
			Return クライアントForm.lbl終了日
		End Get
	End Property
	Overrides ReadOnly Property 画面_lbl時間間隔() As System.Windows.Forms.Label
		Get
			Return クライアントForm.lblDuration
		End Get
	End Property
	Overrides ReadOnly Property 画面_lblMsg() As System.Windows.Forms.Label
		Get
			Return クライアントForm.lblMsg
		End Get
	End Property
	Overrides ReadOnly Property 画面_lbl単位数() As System.Windows.Forms.Label
		Get
			Return クライアントForm.lbl単位数
		End Get
	End Property
	Overrides ReadOnly Property 画面_lbl事業所名称() As System.Windows.Forms.Label
		Get
			Return クライアントForm.lbl事業所名称
		End Get
	End Property
	Overrides ReadOnly Property 画面_OK_ボタン() As System.Windows.Forms.Button
		Get
			Return クライアントForm.btnOK
		End Get
	End Property

	Overrides ReadOnly Property 画面_Cancel_ボタン() As System.Windows.Forms.Button
		Get
			Return クライアントForm.btnCancel
		End Get
	End Property

	Overrides ReadOnly Property 画面_削除_ボタン() As System.Windows.Forms.Button
		Get
			Return クライアントForm.btn削除
		End Get
	End Property

	Overrides ReadOnly Property 画面_ツールチップ() As System.Windows.Forms.ToolTip
		Get
			Return クライアントForm.ToolTip1
		End Get
	End Property
	Overrides ReadOnly Property 画面_事業所提供地域() As System.Windows.Forms.Panel
		Get
			Return クライアントForm.Panel2
		End Get
	End Property
	Overrides ReadOnly Property 画面_中山間地域事業所() As System.Windows.Forms.CheckBox
		Get
			Return クライアントForm.CheckBox1
		End Get
	End Property
	Overrides ReadOnly Property 画面_中山間地域利用者() As System.Windows.Forms.CheckBox
		Get
			Return クライアントForm.CheckBox4
		End Get
	End Property

#End Region

#Region " [オーバーライド]週間共通変数 "

	Public Overrides ReadOnly Property 週間データ用_曜日() As String
		Get
			Return ""
		End Get
	End Property

#End Region

	''' <summary>
	''' Copies every field of the current schedule into a new object for the given dates and office.
	''' The care level comes from m要介護度リスト at the index fc.d日付関係.日付D_Int gives for the start date,
	''' and that index must fall within 0–31.
	''' </summary>
	Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As c請求_基本

		Dim ret As c月間スケジュール67_予防福祉用具 = Nothing
		Dim ns As c月間スケジュール67_予防福祉用具 = CType(mData.スケジュールデータ, c月間スケジュール67_予防福祉用具)


		Dim 要介護度 As String = m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))
		ret = New c月間スケジュール67_予防福祉用具(fc.ToInt(ns.サービス種類, False), True, ns.更新キー, jjV2, mData.請求_利用者情報.公費リスト, サービス開始日時, サービス終了日時, 要介護度,
																							 ns.サービスコード, ns.貸与品の種類, ns.貸与品の価格, ns.運搬費, ns.商品コード, ns.連番, ns.Is中山間地域_事業所加算, ns.Is中山間地域_利用者加算, ns.登録コード)


		Return ret

	End Function


	''' <summary>
	''' The order matters: controls are initialised and the rental-type combo is filled before
	''' 初期表示処理 tries to select the saved service code in it.
	''' </summary>
	Public Overrides Sub クライアントForm_Myプログラム開始()
		With クライアントForm
			InitContorols()
			.dateカレンダー.Visible = True
			c吹き出し_月間_17_福祉用具.MakeCombo貸与品の種類(クライアントForm.cmb貸与品の種類, True)
		End With

		Me.初期表示処理()
	End Sub

	Public Overrides Sub クライアントForm_Nothing()
		クライアントForm = Nothing
	End Sub

	Public Overrides Function Getデータ_基本() As cデータ_基本
		Return mData
	End Function

	Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
		Return クライアントForm
	End Function


	''' <summary>
	''' Always accepts; errors are reported through ns.ErrMsg and lblMsg in InvokeScreen2Data
	''' instead.
	''' </summary>
	Public Overrides Function IsDataOK(isNew As Boolean) As Boolean

		Return True

	End Function

#Region " 初期表示処理 "

	Sub 初期表示処理()
		Dim ns As c月間スケジュール67_予防福祉用具 = CType(mData.スケジュールデータ, c月間スケジュール67_予防福祉用具)
		With クライアントForm
			Dim mv As cComboData
			' Matches on 内部キー against the saved service code and does not stop at the first hit,
			' so the last match wins; with no match the selection is left unchanged.
			For idx As Int32 = 0 To .cmb貸与品の種類.Items.Count - 1
				mv = CType(.cmb貸与品の種類.Items(idx), cComboData)
				If mv.内部キー = ns.サービスコード Then
					.cmb貸与品の種類.SelectedIndex = idx
				End If
			Next

			' History item names are suffixed with the rental type, so each type keeps its own
			' price, product-code and transport-fee history.
			If "" <> ns.貸与品の種類 Then
				.hist貸与品の価格._Myヒストリ項目名 = "用具貸与_価格_" & ns.貸与品の種類
				.hist貸与品の価格._Myデータ取得または設定 = CType(ns.貸与品の価格, String)
			End If

			If "" <> ns.貸与品の種類 Then
				.hist商品コード._Myヒストリ項目名 = "用具貸与_商品コード_" & ns.貸与品の種類
				.hist商品コード._Myデータ取得または設定 = ns.商品コード
			End If

			'運搬費を表示
			If "" <> ns.貸与品の種類 Then
				.hist運搬費._Myヒストリ項目名 = "用具貸与_運搬費_" & ns.貸与品の種類
				.hist運搬費._Myデータ取得または設定 = CType(ns.運搬費, String)
			End If

			If mData.スケジュールデータ.サービスコード <> "" Then
				InvokeScreen2Data()
			End If
			If PropIni.IsDebug_その他情報タブ表示 = True Then
				c吹き出し_月間_17_福祉用具.MakeCombo商品名(クライアントForm.cmb商品名, mData.スケジュールデータ.福祉用具用_登録コード, ns.サービスコード, ns.FK_事業所)
			End If
			' The flag is cleared only after the common setup, so the InvokeScreen2Data on the
			' next lines computes once from the fully loaded controls.
			Me.初期表示_共通(m提供票日付リスト)
			mIsScreen2Dataの処理中 = False
			InvokeScreen2Data()

		End With
		m事業所リスト.RefreshJigyosyoList()
	End Sub

#End Region

	Public Overrides Function InvokeScreen2Data() As Boolean

		' Reentrancy guard: the base call and the control writes below can raise change events
		' that would call back in here.
		If mIsScreen2Dataの処理中 = True Then
			Return True
		End If
		mIsScreen2Dataの処理中 = True

		MyBase.InvokeScreen2Data()

		Dim ns As c月間スケジュール67_予防福祉用具 = CType(mData.スケジュールデータ, c月間スケジュール67_予防福祉用具)


		With クライアントForm
			.btnOK.Enabled = False
			.hist貸与品の価格.MaxLength = 6
			.hist商品コード.MaxLength = 20
		End With


		Dim 貸与品の種類 As String = ""
		Dim 貸与品の価格 As Integer = 0
		Dim 商品コード As String = ""
		Dim 運搬費 As Integer = 0
		Dim サービスコード As String = ""
		' With no rental type selected, the type and service code stay "" and the history item
		' names are left as they were.
		If クライアントForm.cmb貸与品の種類.SelectedItem Is Nothing = False Then
			Dim mv As cComboData = CType(クライアントForm.cmb貸与品の種類.SelectedItem, cComboData)
			貸与品の種類 = mv.表示テキスト情報(0).表示テキスト
			サービスコード = mv.内部キー
			クライアントForm.hist貸与品の価格._Myヒストリ項目名 = "用具貸与_価格_" & 貸与品の種類
			クライアントForm.hist商品コード._Myヒストリ項目名 = "用具貸与_商品コード_" & 貸与品の種類
			クライアントForm.hist運搬費._Myヒストリ項目名 = "用具貸与_運搬費_" & 貸与品の種類
		End If
		貸与品の価格 = fc.ToInt(クライアントForm.hist貸与品の価格._Myデータ取得または設定, False)
		商品コード = CType(クライアントForm.hist商品コード._Myデータ取得または設定, String)
		運搬費 = fc.ToInt(クライアントForm.hist運搬費._Myデータ取得または設定, False)


		ns.貸与品の種類 = 貸与品の種類
		ns.貸与品の価格 = 貸与品の価格
		ns.商品コード = 商品コード
		ns.運搬費 = 運搬費
		ns.連番 = ns.連番
		ns.サービスコード = サービスコード


		' The product code is mandatory only when this office is the company's own service
		' provider.
		Dim is自社_サービス提供事業所 As Boolean = mCashManager.Get自社情報().Is自社_サービス提供事業所(fc.ToInt(ns.サービス種類, False), ns.FK_事業所)
		Debug.Print("更新キー:" & ns.更新キー)
		Dim errmsg As String = ""
		If "" = ns.商品コード Then
			If is自社_サービス提供事業所 = True Then
				errmsg = "自社の提供事業所では、商品コードは必須です"
			End If
		End If


		'-----------------------------------------------------------------
		'商品名の変更
		'-----------------------------------------------------------------
		ns.登録コード = ""
		' 登録コード is reset and then taken from the product-name combo, so clearing that combo clears
		' the code.
		If クライアントForm.cmb商品名.SelectedItem Is Nothing = False Then
			ns.登録コード = CType(クライアントForm.cmb商品名.SelectedItem, cComboData).内部キー
		End If



		'-----------------------------------------------------------------
		'要介護度チェック
		'-----------------------------------------------------------------
		If "" = errmsg Then
			' Finds the first and last selected calendar days. For example, with days 3, 10 and 20
			' selected, start is 3 and end_ is 20. With nothing selected both stay 0 and the
			' care-level check is skipped.
			Dim start As Int32 = 0
			Dim end_ As Int32 = 0

			For i As Int32 = 1 To 31
				If クライアントForm.dateカレンダー._My選択日リスト(i) = True Then
					start = i
					Exit For
				End If
			Next

			For i As Int32 = 31 To 1 Step -1
				If クライアントForm.dateカレンダー._My選択日リスト(i) = True Then
					end_ = i
					Exit For
				End If
			Next

			' Both the start day and the end day must hold a 要支援 level. A failure names the
			' failing day; the reason becomes 被保険者証が存在しない when that day's entry is empty, and
			' otherwise 要介護度が異なる. For example, start 要支援1 and end 要介護1 gives the end-date message
			' with 要介護度が異なる.
			If 0 < start AndAlso 0 < end_ Then
				If 請求_利用者情報().保険証情報 IsNot Nothing Then
					Dim err As String = "要介護度が異なる"

					If "" = 請求_利用者情報().保険証情報.要介護リスト(start) Then
						err = "被保険者証が存在しない"
					End If

					If 0 < InStr(請求_利用者情報().保険証情報.要介護リスト(start), "要支援") Then
						If 0 < InStr(請求_利用者情報().保険証情報.要介護リスト(end_), "要支援") Then
							'[用具貸与]要支援⇒要支援のケース
						Else
							If "" = 請求_利用者情報().保険証情報.要介護リスト(end_) Then
								err = "被保険者証が存在しない"
							End If
							errmsg = "終了日付は、" & err & "ため「" & c請求_基本.Getサービス種類名称(mData.スケジュールデータ.intサービス種類, en.Getサービス種類名称_オプション.番号なし) & "」をスケジュールできません"
						End If
					Else
						errmsg = "開始日付は、" & err & "ため「" & c請求_基本.Getサービス種類名称(mData.スケジュールデータ.intサービス種類, en.Getサービス種類名称_オプション.番号なし) & "」をスケジュールできません"
					End If
				End If
			End If
		End If


		' For own providers, CR, LF and tab characters are stripped first. The code is then kept
		' only if fc.s文字関係.LenB equals the character count; otherwise the half-width message
		' replaces any earlier error.
		If is自社_サービス提供事業所 = True Then
			Dim r As String = 商品コード
			r = Replace(r, vbCrLf, "")
			r = Replace(r, vbCr, "")
			r = Replace(r, vbLf, "")
			r = Replace(r, vbTab, "")

			If fc.s文字関係.LenB(r) <> Len(r) Then

				errmsg = "商品コードには半角文字をセットしてください。 - (" & r & ")"

			Else
				ns.商品コード = r
			End If

		End If

		'-----------------------------------------------------------------

		If errmsg <> "" Then
			' On error the schedule is not rebuilt: the message is stored and shown, and the unit
			' count is blanked.
			ns.ErrMsg = errmsg
			With クライアントForm
				.lblMsg.Text = errmsg : .lblMsg.Refresh()
				.lbl単位数.Text = "" : .lbl単位数.Refresh()
				.picタイトル.Refresh()
			End With
		Else
			' Without an error, the rebuilt schedule replaces mData.スケジュールデータ.
			mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
		End If

		mIsScreen2Dataの処理中 = False
		Return True
	End Function


	Private Sub クライアントForm_Value_Changed(sender As Object, e As System.EventArgs)

		If mIsScreen2Dataの処理中 = True Then
			Exit Sub
		End If

		' A new rental type invalidates the chosen product, so the product name, code and price
		' are cleared under the guard; this way those clears do not each trigger a recalculation.
		If sender.Equals(クライアントForm.cmb貸与品の種類) Then

			If クライアントForm.cmb貸与品の種類.Visible Then
				mIsScreen2Dataの処理中 = True

				クライアントForm.cmb商品名.SelectedIndex = -1
				クライアントForm.hist商品コード._Myデータ取得または設定 = ""
				クライアントForm.hist貸与品の価格._Myデータ取得または設定 = ""
				mIsScreen2Dataの処理中 = False
			End If
		End If

		InvokeScreen2Data()

		'コンボが変更された時のみ
		If sender.Equals(クライアントForm.cmb貸与品の種類) Then
			' The product list is rebuilt only after the recalculation, and only for rental-type
			' changes.
			remake商品名()
		End If

	End Sub

	''' <summary>
	''' The rental type, price, product code and transport fee all share one recalculation handler,
	''' while the product-name combo has its own handler that fills price and code first.
	''' </summary>
	Private Sub AddHandler_Sub()

		AddHandler クライアントForm.cmb貸与品の種類.TextChanged, AddressOf クライアントForm_Value_Changed
		AddHandler クライアントForm.hist貸与品の価格._MyTextChanged, AddressOf クライアントForm_Value_Changed
		AddHandler クライアントForm.hist商品コード._MyTextChanged, AddressOf クライアントForm_Value_Changed
		AddHandler クライアントForm.hist運搬費._MyTextChanged, AddressOf クライアントForm_Value_Changed
		AddHandler クライアントForm.cmb商品名.TextChanged, AddressOf クライアントForm_cmb商品名Click

	End Sub

	''' <summary>
	''' Saves the current price, product code and transport fee into their histories when OK is
	''' pressed.
	''' </summary>
	Public Overrides Sub btnOK_Click_Extra()

		クライアントForm.hist貸与品の価格._Myデータ保存("")
		クライアントForm.hist商品コード._Myデータ保存("")
		クライアントForm.hist運搬費._Myデータ保存("")

	End Sub


	''' <summary>
	''' 福祉用具名のcomboを更新する
	''' </summary>
	''' <remarks></remarks>
	Private Sub remake商品名()

		Dim 登録コード As String = ""
		Dim 貸与品の種類 As String = ""
		Dim FK_事業所 As String = mData.スケジュールデータ.FK_事業所

		If クライアントForm.cmb貸与品の種類.SelectedItem Is Nothing = False Then
			貸与品の種類 = CType(クライアントForm.cmb貸与品の種類.SelectedItem, cComboData).内部キー
		End If
		登録コード = ""
		' Rebuilds the product combo for the selected rental type and this schedule's office,
		' passing an empty registration code.
		Call c吹き出し_月間_17_福祉用具.MakeCombo商品名(クライアントForm.cmb商品名, 登録コード, 貸与品の種類, FK_事業所)

	End Sub



	''' <summary>
	''' 福祉用具名がcmb商品名から選択された場合、
	''' レンタルステテーブルから対象を選択し、
	''' そのレコードから 「貸与品の価格」 と 「商品コード」を取得して反映する
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <history>
	''' 2012/07/27 キャッシュDBの用具貸与テーブルを読み込む
	''' DB上では 「貸与品の価格」 は int 型であり、vb上では String型である
	''' Get時に適切にキャストしなければならない
	''' </history>
	Private Sub クライアントForm_cmb商品名Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

		' name stays "" unless Set用具貸与情報 sets it; a non-empty name drives the tooltip and the
		' category-list refresh below.
		Dim name As String = ""

		With クライアントForm

			If mIsScreen2Dataの処理中 = True Then
				Exit Sub
			End If

			mIsScreen2Dataの処理中 = True


			c吹き出し_月間_17_福祉用具.Set用具貸与情報(.cmb商品名, .cmb貸与品の種類, .hist貸与品の価格, .hist商品コード, name)


			If "" <> name Then

				Dim 用具貸与情報 As cデータ_登録_用具貸与 = mCashManager.Get用具貸与情報(CType(.cmb商品名.SelectedItem, cComboData).内部キー)

				' The tooltip shows registration code, product name and price; for example, a
				' price of 12000 formats as 12,000.
				.ToolTip1.SetToolTip(.cmb商品名, 用具貸与情報.登録コード & " " & 用具貸与情報.商品名 & " (\" & Format(fc.ToInt(用具貸与情報.価格, False), "##,###") & ")")
			Else
				.ToolTip1.SetToolTip(.cmb商品名, "")
			End If

			mIsScreen2Dataの処理中 = False
		End With


		' After the guard is released, the category list is refreshed and the shared change
		' handler recalculates the schedule.
		If "" <> name Then
			カテゴリ別共通リスト_Click(name)
		End If


		クライアントForm_Value_Changed(sender, e)


	End Sub


	''' <summary>
	''' Rebuilds the product combo for PK_Key and keeps the current selection's key.
	''' </summary>
	Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
		MyBase.カテゴリ別共通リスト_Click(PK_Key)

		With クライアントForm

			If mIsScreen2Dataの処理中 = True Then
				Exit Sub
			End If

			mIsScreen2Dataの処理中 = True


			Dim 貸与品の種類 As String = ""
			If .cmb貸与品の種類.SelectedItem Is Nothing = False Then
				貸与品の種類 = CType(.cmb貸与品の種類.SelectedItem, cComboData).内部キー
			End If

			Dim 商品名 As String = ""
			If .cmb商品名.SelectedItem Is Nothing = False Then
				商品名 = CType(.cmb商品名.SelectedItem, cComboData).内部キー
			End If

			c吹き出し_月間_17_福祉用具.MakeCombo商品名(.cmb商品名, 商品名, 貸与品の種類, PK_Key)

			' The guard is released before price and code are cleared, so those clears raise
			' change events and recalculate the schedule.
			mIsScreen2Dataの処理中 = False


			If .cmb商品名.SelectedItem Is Nothing = False Then
				商品名 = CType(.cmb商品名.SelectedItem, cComboData).内部キー
				If "" = 商品名 Then
					.hist貸与品の価格._Myデータ取得または設定 = ""
					.hist商品コード._Myデータ取得または設定 = ""
				End If
			End If

		End With

	End Sub

End Class
