''' <summary>
''' Backs a pop-up editor for one schedule entry: it creates its own form, exposes that form's
''' controls to the shared base class through overridden properties, and keeps the entry in mData.
''' Construction builds the form, points Run.クライアントForm at it and wires the check boxes.
''' クライアントForm_Myプログラム開始 must then run: it initializes controls and calls 初期表示処理, which loads the
''' check states, clears the reentrancy flag and does the first recalculation. After that, each
''' check box, time or calendar change calls InvokeScreen2Data, which writes the form state back
''' into the schedule object and rebuilds it.
''' </summary>
Public Class c吹き出し_月間_62_予防訪問入浴
	Inherits TelmeVik.c吹き出し_画面_共通
	Public WithEvents クライアントForm As f吹き出し_62_予防訪問入浴
	Public mData As c吹き出し_データ_共通

	''' <summary>
	''' Indexed by day of month 1 to 31; index 0 is never set.
	''' </summary>
	Private m提供票日付リスト() As Boolean
	''' <summary>
	''' Starts True so change events raised while the form is being built and filled do not trigger
	''' a recalculation; 初期表示処理 clears it once the initial state is loaded.
	''' </summary>
	Private mIsScreen2Dataの処理中 As Boolean = True

	Sub New(ByRef iスケジュールデータ As c月間スケジュール62_予防訪問入浴, _
			ByRef riyosyaInf As c請求_利用者情報, _
			ByRef i提供票_日付リスト() As Boolean, _
			ByVal i中山間地域事業所リスト As List(Of String), _
			ByVal i中山間地域利用者リスト As List(Of String), _
			ByVal iスケジュール内全事業所リスト As List(Of String))
		m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)

		クライアントForm = New f吹き出し_62_予防訪問入浴()

		' The previous shared form is kept in SaveクライアントForm before Run.クライアントForm is pointed at
		' this screen's form.
		Run.SaveクライアントForm = Run.クライアントForm
		Run.クライアントForm = Me.クライアントForm

		AddHandler_Sub()

		' The control list built here is handed to the new shared data object, so it must exist
		' before mData does.
		Dim listJigyosyo As List(Of cItemData) = CreateControlList()
		mData = New c吹き出し_データ_共通(listJigyosyo, riyosyaInf, iスケジュールデータ, Nothing)

		'中山間地域(計画上は事業所所在地域)
		Me.チェック用中山間地域事業所リスト = i中山間地域事業所リスト
		Me.チェック用中山間地域利用者リスト = i中山間地域利用者リスト

		Me.チェック用スケジュール内全事業所リスト = iスケジュール内全事業所リスト
		' ReDim to 31 gives elements 0 to 31, so a day number can index the array directly.
		ReDim Me.m提供票日付リスト(31)
		' With a supplied day list the calendar is disabled and days 1 to 31 are copied, so the
		' input needs at least 32 elements; with Nothing every day stays False.
		If i提供票_日付リスト IsNot Nothing Then
			クライアントForm.dateカレンダー.Enabled = False
			For i As Integer = 1 To 31
				Me.m提供票日付リスト(i) = i提供票_日付リスト(i)
			Next
		End If
	End Sub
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
	Overrides ReadOnly Property 画面_text開始時間() As MyTime
		Get
			Return クライアントForm.time開始時間
		End Get
	End Property
	Overrides ReadOnly Property 画面_text終了時間() As MyTime
		Get
			Return クライアントForm.time終了時間
		End Get
	End Property
	Overrides ReadOnly Property 画面_lbl時間間隔() As System.Windows.Forms.Label
		Get
			Return クライアントForm.lblDuration
		End Get
	End Property
	''' <summary>
	''' This form has no start-day or end-day panel, so Nothing is returned for both.
	''' </summary>
	Overrides ReadOnly Property 画面_lbl開始日() As My3Dパネル
		Get
			Return Nothing
		End Get
	End Property
	Overrides ReadOnly Property 画面_lbl終了日() As My3Dパネル
		Get
			Return Nothing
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

	''' <summary>
	''' The form's controls have generic names, so this block is the only place that ties each one
	''' to its role; rearranging those controls on the form means updating these mappings.
	''' </summary>
	Overrides ReadOnly Property 画面_サービス提供強化加算() As System.Windows.Forms.CheckBox
		Get
			Return クライアントForm.CheckBox3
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


	Overrides ReadOnly Property 画面_介護職員処遇改善加算_なし() As System.Windows.Forms.RadioButton
		Get
			Return クライアントForm.RadioButton1
		End Get
	End Property
	Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅰ() As System.Windows.Forms.RadioButton
		Get
			Return クライアントForm.RadioButton2
		End Get
	End Property
	Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅱ() As System.Windows.Forms.RadioButton
		Get
			Return クライアントForm.RadioButton3
		End Get
	End Property
	Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅲ() As System.Windows.Forms.RadioButton
		Get
			Return クライアントForm.RadioButton4
		End Get
	End Property
	Overrides ReadOnly Property 画面_同一建物居住減算() As System.Windows.Forms.CheckBox
		Get
			Return クライアントForm.CheckBox5
		End Get
	End Property

	Overrides ReadOnly Property 週間データ用_曜日() As String
		Get
			Return (DirectCast(mData.スケジュールデータ, c月間スケジュール62_予防訪問入浴)).週間データ用_曜日
		End Get
	End Property

	Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As c請求_基本
		Dim s As c月間スケジュール62_予防訪問入浴 = Nothing
		Dim c多 As c月間スケジュール62_予防訪問入浴 = DirectCast(mData.スケジュールデータ, c月間スケジュール62_予防訪問入浴)
		' A new schedule object is built from the given start and end times and the company cache,
		' copying the check flags and the update key from the current data and the allowance
		' choices from the base properties.
		s = New c月間スケジュール62_予防訪問入浴(fc.ToInt(c多.サービス種類, False), True, c多.更新キー, jjV2, mData.請求_利用者情報.公費リスト, サービス開始日時, サービス終了日時, _
												  c多.有無_清拭_部分浴, c多.有無_2人職員, _
												  c多.対象_XX_サービス提供体制強化, c多.Is中山間地域_事業所加算, c多.Is中山間地域_利用者加算, _
												  加算_介護職員処遇改善加算, 加算_同一建物居住減算)
		Return s
	End Function
	Overrides Sub クライアントForm_Myプログラム開始()
		Me.InitContorols()

		' Weekly mode needs the extra weekly setup; monthly mode only shows the calendar.
		If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
			Me.InitControls_週間()
		Else
			クライアントForm.dateカレンダー.Visible = True
		End If
		初期表示処理()
	End Sub
	Overrides Sub クライアントForm_Nothing()
		クライアントForm = Nothing
	End Sub
	Overrides Function Getデータ_基本() As cデータ_基本
		Return Me.mData
	End Function

	Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
		Return クライアントForm
	End Function
	''' <summary>
	''' This screen adds no checks of its own and always accepts.
	''' </summary>
	Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
		Return True
	End Function
	''' <summary>
	''' Asserts the cache is present and replaces errItems with a new empty list; nothing is checked
	''' beyond that, so the result is True.
	''' </summary>
	Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
		fc._Assert((iキャッシュ_データ IsNot Nothing), "プロパティ確認：事業所情報がNothing")

		errItems = New List(Of String)
		Dim ret As Boolean = True
		Dim err_msgs As String = ""

		Dim v多 As c月間スケジュール62_予防訪問入浴 = DirectCast(Me.mData.スケジュールデータ, c月間スケジュール62_予防訪問入浴)

		With iキャッシュ_データ
		End With

		Return ret
	End Function


	Sub 初期表示処理()

		Dim f吹05 As f吹き出し_62_予防訪問入浴 = Me.クライアントForm
		Dim v多 As c月間スケジュール62_予防訪問入浴 = DirectCast(Me.mData.スケジュールデータ, c月間スケジュール62_予防訪問入浴)

		' Stored values begin with a code digit, for example "2.該当" checks the box and "1.非該当" or
		' an empty string leaves it clear.
		f吹05.chk清拭.Checked = ("2" = Mid(v多.有無_清拭_部分浴, 1, 1))
		f吹05.chk職員２人.Checked = ("2" = Mid(v多.有無_2人職員, 1, 1))

		If mData.スケジュールデータ.サービスコード = "" Then
		End If

		初期表示_共通(m提供票日付リスト)
		' The flag must be cleared before the call below, otherwise InvokeScreen2Data would return
		' at once and no first calculation would happen.
		Me.mIsScreen2Dataの処理中 = False

		InvokeScreen2Data()

		f吹05 = Nothing
		m事業所リスト.RefreshJigyosyoList()
	End Sub

	Overrides Function InvokeScreen2Data() As Boolean
		' Guards against reentry, because setting controls during a recalculation raises the same
		' change events that call this method.
		If mIsScreen2Dataの処理中 Then Return True

		mIsScreen2Dataの処理中 = True
		MyBase.InvokeScreen2Data()

		Dim v開始時間 As String = ""
		Dim v終了時間 As String = ""
		Dim 単位数 As String = ""
		Dim Ｖ清拭_部分浴 As String = ""
		Dim v２人職員 As String = ""
		Dim Ｖサービスコード As String = ""

		Dim s As c月間スケジュール62_予防訪問入浴 = DirectCast(mData.スケジュールデータ, c月間スケジュール62_予防訪問入浴)

		Dim Ｖエラー項目 As String = ""

		'必須の時間・日付以外でコントロールを変えた場合はここに来る
		With クライアントForm
			.btnOK.Enabled = False
			' Each check box is stored as a coded string, for example checked gives "2.該当" and
			' unchecked gives "1.非該当", matching what 初期表示処理 reads back.
			If .chk清拭.Checked = True Then Ｖ清拭_部分浴 = "2.該当" Else Ｖ清拭_部分浴 = "1.非該当"
			If .chk職員２人.Checked = True Then v２人職員 = "2.該当" Else v２人職員 = "1.非該当"

			' A time that does not parse as a date is left as an empty string.
			If IsDate(.time開始時間.Text) Then v開始時間 = 画面_text開始時間.Text
			If IsDate(.time終了時間.Text) Then v終了時間 = 画面_text終了時間.Text
		End With

		s.有無_清拭_部分浴 = Ｖ清拭_部分浴
		s.有無_2人職員 = v２人職員

		s.サービスコード = Ｖサービスコード

		Dim ErrMsg As String = ""
		' ErrMsg is always empty here, so only the recalculation branch runs.
		If ErrMsg <> "" Then
			s.ErrMsg = ErrMsg
			With クライアントForm
				.lblMsg.Text = ErrMsg
				.lbl単位数.Text = ""
				.picタイトル.Refresh()
			End With
		Else
			' mData now references the rebuilt schedule object, while s still refers to the
			' previous one.
			mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
		End If

		s = Nothing

		' Cleared on the way out so later control changes recalculate again.
		mIsScreen2Dataの処理中 = False

		Return True
	End Function

	''' <summary>
	''' Shared handler for both check boxes; it skips the call while a recalculation or the initial
	''' load is under way.
	''' </summary>
	Private Sub クライアントForm_Value_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)
		If Not mIsScreen2Dataの処理中 Then
			InvokeScreen2Data()
		End If
	End Sub

	Private Sub AddHandler_Sub()
		With クライアントForm
			AddHandler .chk清拭.CheckedChanged, AddressOf クライアントForm_Value_Changed
			AddHandler .chk職員２人.CheckedChanged, AddressOf クライアントForm_Value_Changed
		End With
	End Sub

	Overrides Sub クライアントForm_XX_時間_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

		' The base handling runs first, then this screen recalculates unless the flag is set.
		MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
		If Not mIsScreen2Dataの処理中 Then

			InvokeScreen2Data()
		End If
	End Sub

	Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)

		' Base date handling runs before the recalculation, the same order as the time handler.
		MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
		If Not mIsScreen2Dataの処理中 Then
			InvokeScreen2Data()
		End If
	End Sub
End Class
