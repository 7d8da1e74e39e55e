' Adapts the popup dialog for a monthly preventive short-stay schedule to the shared popup base
' class. The constructor creates the form, makes it the current client form, wraps the schedule
' and user data in mData, and keeps a trimmed copy of the provision dates. Control changes, time
' edits and calendar clicks all end in InvokeScreen2Data, which writes the functional-training
' flag into the schedule and then replaces it with a rebuilt schedule. The flag mIsScreen2Dataの処理中
' starts True, so events raised during construction and initial display are ignored until 初期表示処理
' clears it.
Option Strict Off
Option Explicit On

Public Class c吹き出し_月間_24_予防短期生活
    Inherits c吹き出し_画面_共通

	Public WithEvents クライアントForm As f吹き出し_24_予防短期生活

	Public mData As c吹き出し_データ_共通

	''' <summary>
	''' Care level per day of the month, indexed 1 to 31 (index 0 is unused); Createサービス種類別スケジュール
	''' reads it for the service start date.
	''' </summary>
	Dim m要介護度リスト(31) As String

	''' <summary>
	''' Holds only the first and last provided days, copied from the caller's list; every day
	''' between them stays False.
	''' </summary>
	Dim m提供票日付リスト() As Boolean

	''' <summary>
	''' Starts True so the CheckedChanged handlers attached in the constructor do nothing before
	''' mData and the initial display exist.
	''' </summary>
	Dim mIsScreen2Dataの処理中 As Boolean = True

	''' <summary>
	''' Training setting from the selected provider, kept so a manual change can be compared against
	''' it.
	''' </summary>
	Dim m機能訓練体制_デフォルト値 As String


	''' <summary>
	''' Order matters here: the previous Run.クライアントForm is saved before this form replaces it, and
	''' handlers are attached before mData is built, which is only safe because the processing flag
	''' is still True.
	''' </summary>
	Public Sub New(ByRef iスケジュールデータ As c月間スケジュール24_予防短期生活, ByRef riyosyaInf As c請求_利用者情報, ByRef i提供票_日付リスト() As Boolean)

		m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False) 'ソート機能付き事業所一覧（サービス種類）

		クライアントForm = New f吹き出し_24_予防短期生活
		Run.SaveクライアントForm = Run.クライアントForm
		Run.クライアントForm = クライアントForm

		AddHandler_Sub()

		Me.mData = New c吹き出し_データ_共通(MyBase.CreateControlList, riyosyaInf, iスケジュールデータ, Nothing)
		ReDim m提供票日付リスト(31)
		' When no list is given, the calendar keeps the form's own Enabled setting and every
		' copied day stays False.
		If i提供票_日付リスト Is Nothing = False Then
			クライアントForm.dateカレンダー.Enabled = True

			' Scans forward and stops at the first True day. Example: input True on days 5, 10 and
			' 20 gives day 5 here and day 20 in the backward scan, while day 10 stays False.
			For i As Integer = 1 To 31
				m提供票日付リスト(i) = i提供票_日付リスト(i)
				If i提供票_日付リスト(i) Then
					Exit For
				End If
			Next
			For i As Integer = 31 To 1 Step -1
				m提供票日付リスト(i) = i提供票_日付リスト(i)
				If i提供票_日付リスト(i) Then
					Exit For
				End If
			Next
		End If

		' Copies days 1 to 31 from the insurance card; day 0 is not copied.
		For i As Integer = 1 To 31
			m要介護度リスト(i) = riyosyaInf.保険証情報.要介護リスト(i)
		Next

	End Sub


	Public Overrides ReadOnly Property 画面_base背景() As System.Windows.Forms.PictureBox
		Get
			Return クライアントForm.base背景
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_picタイトル() As System.Windows.Forms.PictureBox
		Get
			Return クライアントForm.picタイトル
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_lblサービス種類タイトル() As System.Windows.Forms.Label
		Get
			Return クライアントForm.lblサービス種類タイトル
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_dateカレンダー() As MyCalendar
		Get
			Return クライアントForm.dateカレンダー
		End Get
	End Property

	'------- 時間, 数値 関連----------
	Public Overrides ReadOnly Property 画面_text開始時間() As MyTime
		Get
			' No start-time control is supplied by this screen.
			Return Nothing
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_text終了時間() As MyTime
		Get
			Return Nothing
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_lbl時間間隔() As System.Windows.Forms.Label
		Get
			Return クライアントForm.lblDuration
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_lbl開始日() As My3Dパネル
		Get
			Return クライアントForm.lbl期間_開始日
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_lbl終了日() As My3Dパネル
		Get
			Return クライアントForm.lbl期間_終了日
		End Get
	End Property


	'------- ラベル関連---------
	Public Overrides ReadOnly Property 画面_lblMsg() As System.Windows.Forms.Label
		Get
			Return クライアントForm.lblMsg
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_lbl単位数() As System.Windows.Forms.Label
		Get
			Return クライアントForm.lbl単位数
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_lbl事業所名称() As System.Windows.Forms.Label
		Get
			Return クライアントForm.lbl事業所名称
		End Get
	End Property


	'------- ボタン関連---------
	Public Overrides ReadOnly Property 画面_OK_ボタン() As Button
		Get
			Return クライアントForm.btnOK
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_Cancel_ボタン() As Button
		Get
			Return クライアントForm.btnCancel
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_削除_ボタン() As Button
		Get
			Return クライアントForm.btn削除
		End Get
	End Property


	Public Overrides ReadOnly Property 画面_ツールチップ() As System.Windows.Forms.ToolTip
		Get
			Return クライアントForm.ToolTip1
		End Get
	End Property


	Public Overrides ReadOnly Property 画面_送迎加算_送迎() As System.Windows.Forms.RadioButton
		Get
			Return クライアントForm.radio送迎_送迎
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_送迎加算_迎えのみ() As System.Windows.Forms.RadioButton
		Get
			Return クライアントForm.radio送迎_迎えのみ
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_送迎加算_送りのみ() As System.Windows.Forms.RadioButton
		Get
			Return クライアントForm.radio送迎_送りのみ
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_送迎加算_なし() As System.Windows.Forms.RadioButton
		Get
			Return クライアントForm.radio送迎_なし
		End Get
	End Property

	'8.短期療養食加算--------------------------------------
	Public Overrides ReadOnly Property 画面_短期_療養食加算() As System.Windows.Forms.CheckBox
		Get
			Return クライアントForm.chk療養食加算
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_短期_認知症緊急対応加算() As System.Windows.Forms.CheckBox
		Get
			Return クライアントForm.chk認知症行動心理症状緊急対応加算
		End Get
	End Property

	'若年性認知症利用者受入加算 2024/08/01
	Public Overrides ReadOnly Property 画面_若年性認知症利用者受入加算() As System.Windows.Forms.CheckBox
		Get
			Return クライアントForm.chk若年性認知症ケア加算
		End Get
	End Property


	'【減算指定】--------------------------
	Public Overrides ReadOnly Property 画面_減算指定_なし() As System.Windows.Forms.RadioButton
		Get
			Return クライアントForm.radio減算_なし
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_減算指定_定員超過() As System.Windows.Forms.RadioButton
		Get
			Return クライアントForm.radio減算_定員超過
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_減算指定_職員欠員() As System.Windows.Forms.RadioButton
		Get
			Return クライアントForm.radio減算_職員欠員
		End Get
	End Property

	'■短期入所生活介護
	'↓ユニット
	Public Overrides ReadOnly Property 画面_短期_居住の種類() As System.Windows.Forms.ComboBox
		Get
			Return クライアントForm.cmb居住の種類
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_短期_ユニットケア未体制() As System.Windows.Forms.CheckBox
		Get
			Return クライアントForm.chkユニットケア体制未整備
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_基準型() As System.Windows.Forms.RadioButton
		Get
			' The designer names of these radio buttons carry no meaning; this mapping alone ties
			' each one to its option.
			Return クライアントForm.RadioButton5
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_減算型() As System.Windows.Forms.RadioButton
		Get
			Return クライアントForm.RadioButton2
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_短期_30日超スケジュール() As System.Windows.Forms.CheckBox
		Get
			Return クライアントForm.chk30日超過スケジュール
		End Get
	End Property

	'↑短期
	'事業所提供
	'↓サービス提供体制強化加算
	Public Overrides ReadOnly Property 画面_事業所提供地域() As System.Windows.Forms.Panel
		Get
			Return クライアントForm.Panel4
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし() As System.Windows.Forms.RadioButton
		Get
			Return クライアントForm.RadioButton395
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ() As System.Windows.Forms.RadioButton
		Get
			Return クライアントForm.RadioButton394
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ() As System.Windows.Forms.RadioButton
		Get
			Return クライアントForm.RadioButton393
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅲ() As System.Windows.Forms.RadioButton
		Get
			Return クライアントForm.RadioButton91
		End Get
	End Property

	'↓新加算
	Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_なし() As System.Windows.Forms.RadioButton
		Get
			Return クライアントForm.RadioButton11
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅰ() As System.Windows.Forms.RadioButton
		Get
			Return クライアントForm.RadioButton10
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅱ() As System.Windows.Forms.RadioButton
		Get
			Return クライアントForm.RadioButton9
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅲ() As System.Windows.Forms.RadioButton
		Get
			Return クライアントForm.RadioButton8
		End Get
	End Property

	Public Overrides ReadOnly Property 週間データ用_曜日() As String
		Get
			Return Nothing
		End Get
	End Property

	''' <summary>
	''' Builds a new schedule for the given period from the current schedule's settings. The care
	''' level is the entry of m要介護度リスト at the index that 日付D_Int gives for the start date. The
	''' wage-improvement value comes from the inherited member 加算_介護職員処遇改善加算.
	''' </summary>
	Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As c請求_基本

		Dim スケジュール As c月間スケジュール24_予防短期生活 = Nothing
		Dim XXスケ As c月間スケジュール24_予防短期生活
		Dim wYOUKAIGODO As String

		XXスケ = mData.スケジュールデータ
		wYOUKAIGODO = m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))

		スケジュール = New c月間スケジュール24_予防短期生活(fc.ToInt(XXスケ.サービス種類, False), True, XXスケ.更新キー, jjV2, mData.請求_利用者情報.公費リスト, サービス開始日時, サービス終了日時, wYOUKAIGODO, XXスケ.居住の種類, XXスケ.機能訓練, XXスケ.療養食, XXスケ.送迎, XXスケ.認知症行動心理症状緊急対応, XXスケ.有無_30日超過, XXスケ.対象_XX_減算指定, XXスケ.夜勤勤務条件基準外, XXスケ.ユニットケア体制未整備, XXスケ.対象_XX_サービス提供体制強化, XXスケ.Is若年性認知症利用者受入加算, 加算_介護職員処遇改善加算)

		Return スケジュール

	End Function


	''' <summary>
	''' Controls are initialised before the initial display, so 初期表示処理 works on ready controls.
	''' </summary>
	Public Overrides Sub クライアントForm_Myプログラム開始()

		With クライアントForm

			Me.InitContorols()

			.dateカレンダー.Visible = True '上のセルバーが動作しない対策として、早めに表示します。

		End With

		Me.初期表示処理()

	End Sub

	Public Overrides Sub クライアントForm_Nothing()
		クライアントForm = Nothing
	End Sub

	Public Overrides Function Getデータ_基本() As cデータ_基本
		Return Me.mData
	End Function

	Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
		Return Me.クライアントForm
	End Function

	''' <summary>
	''' This screen never rejects its data here.
	''' </summary>
	Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
		Return True
	End Function

	''' <summary>
	''' Fails only when the first character of the provider's transport setting is "1" and any
	''' transport option other than "none" is selected. errItems is replaced by a new list on each
	''' call.
	''' </summary>
	Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As System.Collections.Generic.List(Of String)) As Boolean

		fc._Assert(iキャッシュ_データ Is Nothing = False, "プロパティ確認：事業所情報がNothing")
		errItems = New List(Of String)
		Dim is確認OK As Boolean = True

		Dim t_名 As String = "減算指定"
		Dim XXスケ As c月間スケジュール24_予防短期生活 = mData.スケジュールデータ
		With iキャッシュ_データ
			If "1" = Mid(.詳細_介護予防短期生活_送迎体制, 1, 1) Then
				If Me.クライアントForm.radio送迎_迎えのみ.Checked OrElse Me.クライアントForm.radio送迎_送りのみ.Checked OrElse Me.クライアントForm.radio送迎_送迎.Checked Then
					errItems.Add(Edit事業所プロパティMsg("送迎体制", "対応不可"))
					is確認OK = False
				End If
			End If
		End With


		Return is確認OK

	End Function

	''' <summary>
	''' Fills the screen from the stored schedule, then lets one recalculation run.
	''' </summary>
	Sub 初期表示処理()

		Dim スケジュール As c月間スケジュール24_予防短期生活
		Dim 事業所 As cCashJigyosyo

		With クライアントForm

			スケジュール = mData.スケジュールデータ

			' The flag is still True here, so the provider-default call only records
			' m機能訓練体制_デフォルト値 and leaves the checkbox alone.
			If スケジュール.FK_事業所 <> "" Then
				事業所 = mCashManager.Get_サービス事業所情報_PK_Key(スケジュール.FK_事業所)
				クライアントForm_事業所選択後のデフォルト値を設定(事業所)
			End If

			' The schedule's stored value decides the checkbox on first display. "2.あり", as
			' written by InvokeScreen2Data, gives Checked.
			.chk機能訓練体制加算.Checked = Mid(スケジュール.機能訓練, 1, 1) = "2"

			Me.初期表示_共通(m提供票日付リスト)

			' From here on, the recalculation and the change handlers are allowed to run.
			Me.mIsScreen2Dataの処理中 = False  '↓初期値をセットするための処理

			Me.InvokeScreen2Data()

		End With

		m事業所リスト.RefreshJigyosyoList() 'ソート機能付き事業所一覧（事業所種類、選択中サービスのみ)

	End Sub

	''' <summary>
	''' Recomputes the schedule from the screen. The flag is held True for the whole call, so
	''' control changes made inside it, including those made by the base call, do not recurse.
	''' </summary>
	Public Overrides Function InvokeScreen2Data() As Boolean

		' A nested call returns True at once and does nothing.
		If Me.mIsScreen2Dataの処理中 Then Return True
		Me.mIsScreen2Dataの処理中 = True

		MyBase.InvokeScreen2Data()

		Dim err文 As String = ""
		Dim t_機能訓練_body As String
		Dim wServiceCode As String

		With CType(mData.スケジュールデータ, c月間スケジュール24_予防短期生活)

			t_機能訓練_body = "1.なし"
			wServiceCode = ""

			With Me.クライアントForm
				' OK is disabled before each recalculation.
				.btnOK.Enabled = False

				' Stored as "1.なし" or "2.あり". Its first character is what 初期表示処理 tests.
				If .chk機能訓練体制加算.Checked Then t_機能訓練_body = "2.あり"
			End With

			.機能訓練 = t_機能訓練_body

			' The service code is blanked before the rebuilt schedule replaces the current one.
			.サービスコード = wServiceCode

			If err文 <> "" Then

				.ErrMsg = err文 ' エラーメッセージセット

				With Me.クライアントForm
					.lblMsg.Text = err文
					.lbl単位数.Text = ""
					.picタイトル.Refresh()
				End With
			Else
				'正常
				mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()

			End If

		End With

		Me.mIsScreen2Dataの処理中 = False

		Return True

	End Function

	''' <summary>
	''' Always records the provider's training default, but sets the checkbox only outside
	''' processing. It is checked when ToInt of the default gives 2.
	''' </summary>
	Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)

		m機能訓練体制_デフォルト値 = jjV2.詳細_介護予防短期生活_機能訓練体制

		If Me.mIsScreen2Dataの処理中 Then Exit Sub

		With Me.クライアントForm
			.chk機能訓練体制加算.Checked = (2 = fc.ToInt(m機能訓練体制_デフォルト値, False))
		End With

	End Sub


	''' <summary>
	''' Handles the three checkboxes attached in AddHandler_Sub, but only when no processing is
	''' under way.
	''' </summary>
	Private Sub クライアントForm_Value_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)

		If Me.mIsScreen2Dataの処理中 Then Return

		With Me.クライアントForm

			If sender.Equals(.chk機能訓練体制加算) Then
				' A warning is shown only when a provider is selected and the first character of
				' its default is not "2". Unchecking never warns.
				If .chk機能訓練体制加算.Checked AndAlso "2" <> Mid(m機能訓練体制_デフォルト値, 1, 1) Then
					If mData.スケジュールデータ.FK_事業所 <> "" Then
						Me.ShowMsg("事業所情報の「機能訓練指導体制(" & m機能訓練体制_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
					End If
				End If
			End If

			' The two dementia additions exclude each other. The box just checked is unchecked
			' again, which raises CheckedChanged and re-enters this handler with Checked False.
			' That nested call also runs InvokeScreen2Data before the outer call does.
			If sender.Equals(Me.クライアントForm.chk認知症行動心理症状緊急対応加算) Then
                If Me.クライアントForm.chk認知症行動心理症状緊急対応加算.Checked = True Then
                    If Me.クライアントForm.chk若年性認知症ケア加算.Checked Then
                        MsgBox("若年性認知症利用者受入加算加算と、認知症行動・心理症状緊急対応加算は、同時には算定できません。")
                        Me.クライアントForm.chk認知症行動心理症状緊急対応加算.Checked = False
                    End If
                End If
            End If
			If sender.Equals(Me.クライアントForm.chk若年性認知症ケア加算) Then
                If Me.クライアントForm.chk若年性認知症ケア加算.Checked = True Then
                    If Me.クライアントForm.chk認知症行動心理症状緊急対応加算.Checked Then
                        MsgBox("認知症行動・心理症状緊急対応加算と、若年性認知症利用者受入加算は、同時には算定できません。")
                        Me.クライアントForm.chk若年性認知症ケア加算.Checked = False
                    End If
                End If
            End If

        End With

		' Runs after every accepted change, and the provider list is then refreshed for the
		' current selection.
		Me.InvokeScreen2Data()
		m事業所リスト.RefreshJigyosyoList() 'ソート機能付き事業所一覧（事業所種類、選択中サービスのみ)

	End Sub

	''' <summary>
	''' Only these three checkboxes are routed to クライアントForm_Value_Changed from this class.
	''' </summary>
	Private Sub AddHandler_Sub()
		With Me.クライアントForm
			AddHandler .chk機能訓練体制加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
			AddHandler .chk認知症行動心理症状緊急対応加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
			AddHandler .chk若年性認知症ケア加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
		End With
	End Sub


	''' <summary>
	''' The base handling runs first, and a recalculation follows only outside processing.
	''' </summary>
	Public Overrides Sub クライアントForm_XX_時間_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
		If Me.mIsScreen2Dataの処理中 Then Return
		Me.InvokeScreen2Data()
	End Sub

	''' <summary>
	''' Lets the base record the clicked day first, then recalculates unless processing is under
	''' way.
	''' </summary>
	Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
		MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
		If Me.mIsScreen2Dataの処理中 Then Return
		Me.InvokeScreen2Data()
	End Sub

End Class
