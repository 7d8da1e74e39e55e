' Drives the pop-up editor for one small-scale multifunctional (service type 73) schedule entry,
' on either the monthly or the weekly view. The constructor builds the form, wires its control
' events and prepares per-day lists. クライアントForm_Myプログラム開始 then lays out the controls and calls
' 初期表示処理, which fills them from the schedule record. From then on, every control change runs
' InvokeScreen2Data, which copies the screen values into the record and rebuilds it with its unit
' count. The flag mIsScreen2Dataの処理中 is shared by every handler and blocks recalculation while
' controls are being filled in code or a recalculation is already running.
Option Strict Off
Option Explicit On

	
''' <summary>
''' Concrete base-class implementation whose abstract control properties map onto f吹き出し_73_小規模多機能;
''' the weekly variant c吹き出し_週間_73_小規模多機能 is told apart at run time by a TryCast on Me.
''' </summary>
Public Class c吹き出し_月間_73_小規模多機能
	Inherits c吹き出し_画面_共通
    Public WithEvents クライアントForm As f吹き出し_73_小規模多機能
	
	Public mData As c吹き出し_データ_共通
	
	''' <summary>
	''' Care-level text per day of the month, filled for indices 1 to 31 in the constructor; index 0
	''' is never set.
	''' </summary>
	Dim m要介護度リスト(31) As String
    ''' <summary>
    ''' Days of the month that the provision sheet marks, sized to 0..31 in the constructor and
    ''' handed to 初期表示_共通.
    ''' </summary>
    Dim m提供票日付リスト() As Boolean
	
	Dim mIs新規スケジュール As Boolean '新規スケジュール作成の場合、直前に選択された事業所情報をデフォルト選択値及びデフォルト値として採用
	
	''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	Dim mIsScreen2Dataの処理中 As Boolean = True
	''' <summary>
	''' Once set by setサービス種別コントロール it is never cleared, so the service-kind radios stay locked for
	''' this object's lifetime even if the record's own fixed flag changes.
	''' </summary>
	Dim mIsサービス種別固定フラグ As Boolean = False
	
	'Default値
	'看護職員配置加算
	Dim m看護職員配置加算_デフォルト値 As String
	'市町村独自加算
	Dim m市町村独自加算_デフォルト値 As String
	'事業所開始時支援加算
	Dim m事業所開始時支援加算_デフォルト値 As String
	'事業開始日
	Dim m事業開始日 As Date
	
	
	'InitからOK_Cancel_Clickされるまでの間に使用する変数、オブジェクトを初期化する
	Public Sub New(ByRef iスケジュールデータ As c月間スケジュール73_小規模多機能, ByRef riyosyaInf As c請求_利用者情報, ByRef i提供票_日付リスト() As Boolean, ByVal is新規スケジュール As Boolean)
		' Order matters here: the previous client form is kept in Run.SaveクライアントForm before the
		' new one is registered, and the controls must exist before the municipal combo is filled
		' and the handlers are attached in AddHandler_Sub.
		MyBase.New()
		
		mIs新規スケジュール = is新規スケジュール
		
		' Tells the provider list which pop-up kind it serves, taken from the schedule's service
		' kind.
		m事業所リスト.JigyosyoListOptionFukidasiSyurui = ToInt(iスケジュールデータ.サービス種類, False)
		
		'クライアントロード
		クライアントForm = New f吹き出し_73_小規模多機能
		
		'Save元のフォームを退避
		Run.SaveクライアントForm = Run.クライアントForm
		'現在のクライアントフォームとして登録
		Run.クライアントForm = クライアントForm
		
		
		' The municipal add-on combo is filled now, before any code sets its SelectedIndex from
		' the record or the provider defaults.
		c登録_事業所画面.Make市町村独自加算Combo(CType(クライアントForm, f吹き出し_73_小規模多機能).cmb市町村独自加算, iスケジュールデータ.intサービス種類)
		
		
		
		'各コントロールのイベントをMyプログラムにバイパス
		AddHandler_Sub()
		
        'mDataを初期化
        mData = New c吹き出し_データ_共通(MyBase.CreateControlList, riyosyaInf, iスケジュールデータ, Nothing)
		
		'要介護度・・・サービス開始日付ごと
        ReDim m提供票日付リスト(31)
        ' With a provision-sheet day list the calendar is locked and the days come from the list;
        ' without one, every day stays False.
        If Not i提供票_日付リスト Is Nothing Then
            CType(クライアントForm, f吹き出し_73_小規模多機能).dateカレンダー.Enabled = False
            Dim i As Integer
            ' For an initial-add-on schedule only the first and last day of the first run of
            ' marked days are kept. Example: days 3 to 6 marked gives days 3 and 6; a lone day 3
            ' gives only day 3. If no day is marked, i ends at 32 and the second loop never runs.
            If iスケジュールデータ.Is小規模多機能_初期加算の期間_スケジュール Then
                For i = 1 To 31
                    m提供票日付リスト(i) = i提供票_日付リスト(i)
                    If m提供票日付リスト(i) Then Exit For
                Next
                For i = i + 1 To 31
                    ' Stops at the last day before the next unmarked day, or at day 31; reading
                    ' index i + 1 requires the incoming list to reach index 31.
                    If i = 31 OrElse Not i提供票_日付リスト(i + 1) Then
                        m提供票日付リスト(i) = i提供票_日付リスト(i)
                        Exit For
                    End If
                Next
            Else
                For i = 1 To 31
                    m提供票日付リスト(i) = i提供票_日付リスト(i)
                Next
            End If
        End If
		' Copies the per-day care level so that the schedule rebuild and the dementia add-on check
		' can read it without going back to the insurance data.
		Dim j As Integer
		For j = 1 To 31
			m要介護度リスト(j) = riyosyaInf.保険証情報.要介護リスト(j)
		Next 
	End Sub
	
    ''' <summary>
    ''' The overriding properties below hand the base class the concrete controls of this form.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_base背景() As PictureBox
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).base背景
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_picタイトル() As PictureBox
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).picタイトル
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_lblサービス種類タイトル() As Label
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).lblサービス種類タイトル
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_dateカレンダー() As MyCalendar
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).dateカレンダー
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_text開始時間() As MyTime
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).time開始時間
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_text終了時間() As MyTime
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).time終了時間
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_lbl時間間隔() As Label
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).lblDuration
        End Get
    End Property
	
    ''' <summary>
    ''' This form has no start-date or end-date panel, so both properties return Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_lbl開始日() As My3Dパネル
        Get
            Return Nothing
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_lbl終了日() As My3Dパネル
        Get
            Return Nothing
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_lblMsg() As Label
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).lblMsg
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_lbl単位数() As Label
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).lbl単位数
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_lbl事業所名称() As Label
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).lbl事業所名称
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_OK_ボタン() As Button
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).btnOK
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_Cancel_ボタン() As Button
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).btnCancel
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_削除_ボタン() As Button
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).btn削除
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_ツールチップ() As ToolTip
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).ToolTip1
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_給付単位_１ヶ月() As RadioButton
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).radio給付単位_１ヶ月
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_給付単位_日割り() As RadioButton
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).radio給付単位_日割り
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_cmb日割_開始日() As ComboBox
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).cmb日割_開始日
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_cmb日割_終了日() As ComboBox
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).cmb日割_終了日
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_lbl日割_期間() As Label
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).lbl日割り期間
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_減算指定_なし() As RadioButton
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).radio減算_なし
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_減算指定_職員欠員() As RadioButton
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).radio減算_職員欠員
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_減算指定_定員超過() As RadioButton
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).radio減算_定員超過
        End Get
    End Property
	
    ''' <summary>
    ''' The service-provision add-on options map in reverse order: none is RadioButton5, then Ⅰ, Ⅱ
    ''' and Ⅲ are RadioButton4, 3 and 2.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし() As RadioButton
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).RadioButton5
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ() As RadioButton
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).RadioButton4
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ() As RadioButton
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).RadioButton3
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅲ() As RadioButton
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).RadioButton2
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_事業所提供地域() As Panel
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).Panel5
        End Get
    End Property
	
    ''' <summary>
    ''' The staff-treatment add-on maps the same way: none is RadioButton11, then Ⅰ, Ⅱ and Ⅲ are
    ''' RadioButton10, 9 and 8.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_なし() As RadioButton
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).RadioButton11
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅰ() As RadioButton
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).RadioButton10
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅱ() As RadioButton
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).RadioButton9
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅲ() As RadioButton
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).RadioButton8
        End Get
    End Property
	
    Public Overrides ReadOnly Property 画面_同一建物居住減算() As CheckBox
        Get
            Return CType(クライアントForm, f吹き出し_73_小規模多機能).CheckBox5
        End Get
    End Property
	
    Public Overrides ReadOnly Property 週間データ用_曜日() As String
        Get
            Return CType(mData.スケジュールデータ, c月間スケジュール73_小規模多機能).週間データ用_曜日
        End Get
    End Property
	
    ''' <summary>
    ''' Builds a fresh record for one concrete start and end time, copying every setting of the
    ''' edited record and swapping in the given provider.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As c請求_基本
		
		'レコード値設定
		Dim n単位数 As String
		Dim s1 As c月間スケジュール73_小規模多機能
		Dim s2 As c月間スケジュール73_小規模多機能
		s1 = mData.スケジュールデータ
		' The start time, converted by fc.d日付関係.日付D_Int, indexes the per-day care-level list, so
		' the care level in force on that day is the one passed into the new record.
		n単位数 = m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))
		' The two staff-treatment and same-building values come from the base class's 加算_ members,
		' not from s1.
		s2 = New c月間スケジュール73_小規模多機能(ToInt(s1.サービス種類, False), True, s1.更新キー, jjV2, mData.請求_利用者情報.公費リスト, n単位数, サービス開始日時, サービス終了日時, s1.対象_XX_減算指定, s1.サービス種別, s1.Is日割タイプ, s1.日割_サービス開始日付, s1.日割_サービス終了日付, s1.日割_月間リスト, s1.有無_過少サービス減算, s1.認知症加算, s1.看護職員配置加算, s1.事業開始時支援加算, s1.事業開始日, s1.市町村独自加算, s1.対象_XX_サービス提供体制強化, 加算_介護職員処遇改善加算, 加算_同一建物居住減算, False)
		
		Createサービス種類別スケジュール = s2
		
	End Function
	
	
	''' <summary>
	''' Shows the calendar only on the monthly view; the weekly view gets its own layout from
	''' InitControls_週間 before the common initial fill.
	''' </summary>
	Public Overrides Sub クライアントForm_Myプログラム開始()
		
		With CType(クライアントForm, f吹き出し_73_小規模多機能)
			InitContorols() '（全表示）
			
			If データ_週間or月間 = (en.吹き出し_週間or月間.週間) Then
				InitControls_週間()
			Else
                .dateカレンダー.Visible = True
            End If
        End With

        初期表示処理()
		
	End Sub
	
	Public Overrides Sub クライアントForm_Nothing()
		
        クライアントForm = Nothing
	End Sub
	
	''' <summary>
	''' Hands the base class the shared data object, so both work on the same schedule record.
	''' </summary>
	Public Overrides Function Getデータ_基本() As cデータ_基本
		Getデータ_基本 = mData
	End Function
	
	Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
		Getフォーム_クライアント = クライアントForm
	End Function
	
	''' <summary>
	''' Returns True unconditionally, so no input is ever rejected here.
	''' </summary>
	Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
		
		Return True
	End Function
	
	
	''' <summary>
	''' Only asserts that a provider was passed, then resets errItems to an empty list and returns
	''' True.
	''' </summary>
	Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
		
		
		'事業所選択必須
		fc._Assert(Not iキャッシュ_データ Is Nothing, "プロパティ確認：事業所情報がNothing")
		
		errItems = New List(Of String)
		
		Dim OK As Boolean = True
		
		Dim s As String = ""
		
		Dim スケジュール As c月間スケジュール73_小規模多機能
		スケジュール = mData.スケジュールデータ
		
		Dim d As cCashJigyosyo
		d = iキャッシュ_データ
		
		Return OK
	End Function
	
	
	''' <summary>
	''' Fills the form from the schedule record and runs the first calculation. It must run after
	''' the controls exist and before any user input.
	''' </summary>
	Public Sub 初期表示処理()
		
		Dim s1 As c月間スケジュール73_小規模多機能
		
		Dim jjV2 As cCashJigyosyo
        '遅れて再作成されたスケジュールのデフォルト事業所情報
		Dim 直前のスケジュールのデフォルト事業所情報 As cCashJigyosyo
		
		With CType(クライアントForm, f吹き出し_73_小規模多機能)
			
			
			s1 = mData.スケジュールデータ
			
			'既存スケジュールの場合は、元々選択されてた事業所(mIs新規スケジュール = False)
			If "" <> s1.FK_事業所 Then '既存スケジュール
				' The guard flag is still True at this point, so the defaults routine only stores
				' the provider's default values and leaves the controls untouched.
				jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(s1.FK_事業所)
				クライアントForm_事業所選択後のデフォルト値を設定(jjV2)
			End If
			
			
			' The billing unit always starts as the whole month, whatever the record held.
			.radio給付単位_１ヶ月.Checked = True
			
			
			' Options are chosen by the first character of the stored code text; a code such as
			' "3.宿泊" checks the overnight radio.
			.radioサービス種別_通所サービス.Checked = ("1" = Mid(s1.サービス種別, 1, 1))
			.radioサービス種別_訪問サービス.Checked = ("2" = Mid(s1.サービス種別, 1, 1))
			.radioサービス種別_宿泊サービス.Checked = ("3" = Mid(s1.サービス種別, 1, 1))
			.radioサービス種別_初期加算.Checked = ("4" = Mid(s1.サービス種別, 1, 1))
			
			' Any dementia code other than 2 or 3, including an empty one, selects the "none"
			' button.
			.RadioButton7.Checked = ("2" <> Mid(s1.認知症加算, 1, 1) AndAlso "3" <> Mid(s1.認知症加算, 1, 1))
			.RadioButton6.Checked = ("2" = Mid(s1.認知症加算, 1, 1))
			.RadioButton1.Checked = ("3" = Mid(s1.認知症加算, 1, 1))
			
			.CheckBox1.Checked = s1.有無_過少サービス減算
			
			.CheckBox2.Checked = ("2" = Mid(s1.事業開始時支援加算, 1, 1))
			
			
			.RadioButton395.Checked = ("2" <> Mid(s1.看護職員配置加算, 1, 1) AndAlso "3" <> Mid(s1.看護職員配置加算, 1, 1))
			.RadioButton394.Checked = ("2" = Mid(s1.看護職員配置加算, 1, 1))
			.RadioButton393.Checked = ("3" = Mid(s1.看護職員配置加算, 1, 1))
			
			'市町村独自加算
			If 0 < s1.市町村独自加算 Then .cmb市町村独自加算.SelectedIndex = s1.市町村独自加算 - 1
			
			' Enables or locks the service-kind radios and the time fields before the first
			' recalculation reads them.
			setサービス種別コントロール()
			
			If mData.スケジュールデータ.サービスコード = "" Then
                
			End If

            初期表示_共通(m提供票日付リスト)

			'mIsScreen2Dataの処理中解除
			mIsScreen2Dataの処理中 = False
			
			InvokeScreen2Data()


            ' A new schedule that already carries a provider is filled a second time with the flag
            ' cleared. This time the defaults routine reaches the controls, either inheriting from
            ' an earlier schedule of the same provider or applying the provider's defaults, and
            ' the result is then recalculated.
            If mIs新規スケジュール Then
                If "" <> s1.FK_事業所 Then '既存スケジュール
                    直前のスケジュールのデフォルト事業所情報 = mCashManager.Get_サービス事業所情報_PK_Key(s1.FK_事業所)
                    クライアントForm_事業所選択後のデフォルト値を設定(直前のスケジュールのデフォルト事業所情報)
                    InvokeScreen2Data()
                End If
            End If
        End With

        ' Redraws the provider list so that it reflects the recalculated record.
        m事業所リスト.RefreshJigyosyoList()
		
	End Sub
	
	
	''' <summary>
	''' Keeps the enabled and visible state of the controls consistent with the selected service
	''' kind.
	''' </summary>
	Private Sub setサービス種別コントロール()
        Dim s As c月間スケジュール73_小規模多機能
        Dim fキー週間 As Boolean
        With CType(クライアントForm, f吹き出し_73_小規模多機能)
            fキー週間 = Not (TryCast(Me, c吹き出し_週間_73_小規模多機能) Is Nothing)

            s = mData.スケジュールデータ
            .radioサービス種別_初期加算.Enabled = Not fキー週間

            ' When locked, only the radio of the record's kind stays enabled; a kind outside 1 to
            ' 4 leaves every enabled state as it is.
            If s.mIsサービス種別固定 OrElse mIsサービス種別固定フラグ Then

                mIsサービス種別固定フラグ = True
                Select Case ToInt(s.サービス種別, False)
                    Case 1
                        .radioサービス種別_通所サービス.Enabled = True
                        .radioサービス種別_訪問サービス.Enabled = False
                        .radioサービス種別_宿泊サービス.Enabled = False
                        .radioサービス種別_初期加算.Enabled = False
                    Case 2
                        .radioサービス種別_通所サービス.Enabled = False
                        .radioサービス種別_訪問サービス.Enabled = True
                        .radioサービス種別_宿泊サービス.Enabled = False
                        .radioサービス種別_初期加算.Enabled = False
                    Case 3
                        .radioサービス種別_通所サービス.Enabled = False
                        .radioサービス種別_訪問サービス.Enabled = False
                        .radioサービス種別_宿泊サービス.Enabled = True
                        .radioサービス種別_初期加算.Enabled = False
                    Case 4
                        .radioサービス種別_通所サービス.Enabled = False
                        .radioサービス種別_訪問サービス.Enabled = False
                        .radioサービス種別_宿泊サービス.Enabled = False
                        .radioサービス種別_初期加算.Enabled = True
                End Select

            End If


            '月間データまたは、初期加算サービスが選択されている時は表示せず
            .radio給付単位_１ヶ月.Parent.Parent.Enabled = Not fキー週間 AndAlso Not .radioサービス種別_初期加算.Checked

            .radio減算_なし.Parent.Parent.Enabled = Not .radioサービス種別_初期加算.Checked

            ' The time fields are hidden only when overnight is chosen and the initial add-on is
            ' not.
            .lbl提供期間.Visible = Not (Not .radioサービス種別_初期加算.Checked AndAlso .radioサービス種別_宿泊サービス.Checked)
            .time開始時間.Visible = Not (Not .radioサービス種別_初期加算.Checked AndAlso .radioサービス種別_宿泊サービス.Checked)
            .time終了時間.Visible = Not (Not .radioサービス種別_初期加算.Checked AndAlso .radioサービス種別_宿泊サービス.Checked)
            .lblFrom.Visible = Not (Not .radioサービス種別_初期加算.Checked AndAlso .radioサービス種別_宿泊サービス.Checked)
            .lblDuration.Visible = Not (Not .radioサービス種別_初期加算.Checked AndAlso .radioサービス種別_宿泊サービス.Checked)

            ' Times can be typed only for day visits or home visits.
            .time開始時間.Enabled = Not .radioサービス種別_初期加算.Checked AndAlso (.radioサービス種別_通所サービス.Checked OrElse .radioサービス種別_訪問サービス.Checked)
            .time終了時間.Enabled = Not .radioサービス種別_初期加算.Checked AndAlso (.radioサービス種別_通所サービス.Checked OrElse .radioサービス種別_訪問サービス.Checked)

            ' A kind that converts to 0 clears both time fields.
            Select Case ToInt(s.サービス種別, False)
                Case 0
                    .time開始時間.Text = ""
                    .time終了時間.Text = ""
            End Select

        End With
    End Sub
	
	
	'****************************************************
	'画面の値をMy変数に書き込む
	'****************************************************
	Public Overrides Function InvokeScreen2Data() As Boolean
		' Returns at once while the flag is set, which breaks the loop of control events raised
		' while the form is being filled or while this method runs.
		If mIsScreen2Dataの処理中 Then
			Return True
		End If
		
		mIsScreen2Dataの処理中 = True
		
		MyBase.InvokeScreen2Data()

		
		Dim s1 As String = ""

        Dim c日割_開始日, c日割_終了日 As Integer
        Dim f日割 As Boolean = False
        Dim s提供_開始時間 As String = ""
        Dim s提供_終了時間 As String = ""
		
		Dim Extent As Date
		Extent = #12:00:00 AM#
		Dim ScheduleTime As Date
		ScheduleTime = #12:00:00 AM#
		
		
		
		Dim i市町村独自加算 As Integer = 0
		Dim f2, f3, f4 As String
        Dim s2サービスコード As String
		
		Dim s As c月間スケジュール73_小規模多機能
		s = mData.スケジュールデータ
		
		s2サービスコード = ""
		
		f4 = "1.なし"
		f3 = "1.なし"
		f2 = "1.なし"
		Dim f1 As Boolean = False
		
		
		'*****************画面 -> レコード******************
		With CType(クライアントForm, f吹き出し_73_小規模多機能)
			'保存ボタン使用不可
			.btnOK.Enabled = False
			
			
			' The day-range indexes are read only for daily billing; otherwise both stay 0, so the
			' day count also works out to 0.
			If .radio給付単位_１ヶ月.Checked Then f日割 = False
			If .radio給付単位_日割り.Checked Then
				f日割 = True
				c日割_開始日 = .cmb日割_開始日.SelectedIndex
				c日割_終了日 = .cmb日割_終了日.SelectedIndex
			End If
			
			If .radioサービス種別_初期加算.Checked Then
				s1 = "4.初期加算"
			Else
				If .radioサービス種別_通所サービス.Checked Then s1 = "1.通所"
				If .radioサービス種別_訪問サービス.Checked Then s1 = "2.訪問"
				If .radioサービス種別_宿泊サービス.Checked Then s1 = "3.宿泊"
			End If
			
			
			'値=""の時、未選択
			
			If IsDate(.time開始時間.Text) Then s提供_開始時間 = Trim(画面_text開始時間.Text)
			If IsDate(.time終了時間.Text) Then s提供_終了時間 = 画面_text終了時間.Text
			f1 = .CheckBox1.Checked
			
			If .RadioButton6.Checked Then f2 = "2.加算Ⅰ"
			If .RadioButton1.Checked Then f2 = "3.加算Ⅱ"
			
			If .CheckBox2.Checked Then f3 = "2.あり"
			
			If .RadioButton394.Checked Then f4 = "2.加算Ⅰ"
			If .RadioButton393.Checked Then f4 = "3.加算Ⅱ"
			
			
			' The combo is expected to have a selected item, since its cComboData key is read
			' directly.
			i市町村独自加算 = ToInt(CType(.cmb市町村独自加算.SelectedItem, cComboData).内部キー, False)
			
		End With
		
		'*******************レコード ->レコード****************************
		With s
			
			' The initial add-on is never billed daily, even when the daily radio is checked.
			.Is日割タイプ = (f日割 AndAlso 4 <> ToInt(s1, False))
			.日割_サービス開始日付 = c日割_開始日
			.日割_サービス終了日付 = c日割_終了日
			' The day count is the index difference, plus one when the start index is above 0.
			' Example: indexes 5 and 10 give 6 days, while indexes 0 and 10 give 10.
			.日割_日数 = c日割_終了日 - c日割_開始日
			If c日割_開始日 > 0 Then
				.日割_日数 = .日割_日数 + 1
			End If
			
			
			.サービス種別 = s1
			
			.看護職員配置加算 = f4
			.認知症加算 = f2
			.事業開始時支援加算 = f3
			
			.有無_過少サービス減算 = f1
			.市町村独自加算 = i市町村独自加算
			
			' The service code is cleared so that the rebuild below works it out again from the
			' new settings.
			.サービスコード = s2サービスコード
			
		End With
		
		' Re-applied after writing, so that the panels follow a service kind the user has just
		' changed.
		setサービス種別コントロール()
		
		Dim err As String
		
		err = ""
		
		'公費チェック
		If CType(クライアントForm, f吹き出し_73_小規模多機能).radioサービス種別_初期加算.Checked = True Then
			'初期加算は通常どおりメッセージ表示
		Else
			'月間サービス費の算定対象の場合、月決めサービスか日割りサービス
			If f_Check公費月途中と月額サービス(請求_利用者情報, s.Is日割タイプ, mData.スケジュールデータ.intサービス種類, "") = True Then
				'OK
			Else
				'公費が月途中と月額サービス_メッセージ
				err = f_Show公費が月途中と月額サービス_メッセージ(請求_利用者情報)
			End If
		End If
		
		' When there is an error, the message replaces the unit count and the record is not
		' rebuilt, so mData keeps the previous calculation.
		If err <> "" Then
			s.ErrMsg = err
			
			With CType(クライアントForm, f吹き出し_73_小規模多機能)
				.lblMsg.Text = err
				.lbl単位数.Text = ""
						
				.picタイトル.Refresh()
			End With
			
		Else
			' These flags, all derived from the first character of the service-kind text, tell the
			' rebuild and the provision-sheet view which kind this entry is.
			s.Is小規模多機能_初期加算の期間_スケジュール = ("4" = Mid(s.サービス種別, 1, 1))
			
			s.Is小規模多機能_宿泊サービス_スケジュール = ("3" = Mid(s.サービス種別, 1, 1))
			
			
			s.Is小規模多機能_提供票ビュー用_サービス種別_宿泊 = s.Is小規模多機能_宿泊サービス_スケジュール
			s.Is小規模多機能_提供票ビュー用_サービス種別_通い = ("1" = Mid(s.サービス種別, 1, 1))
			s.Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 = ("2" = Mid(s.サービス種別, 1, 1))
			
			' The rebuilt record replaces the one held in mData, so later reads get the new unit
			' calculation.
			mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
			
		End If
		
		
		mIsScreen2Dataの処理中 = False
		
		InvokeScreen2Data = True '画面にも反映
		
	End Function
	
	'****************************************************
	'
	'   事業所選択後、デフォルト値を設定
	'
	'****************************************************
	Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
		
		Dim i As Integer
		
		' The provider's defaults are always stored, because the change warnings in
		' クライアントForm_Value_Changed compare against them even when the controls are not touched
		' here.
		m看護職員配置加算_デフォルト値 = jjV2.詳細_小規模多機能_看護職員配置加算
		m市町村独自加算_デフォルト値 = jjV2.詳細_小規模多機能_市町村独自加算
		' The start-support default depends on the service kind and on the billing month, passed
		' as a year-month integer.
		m事業所開始時支援加算_デフォルト値 = jjV2.f_Get事象優先_事業所体制_小規模多機能_事業開始時支援加算(mData.スケジュールデータ.intサービス種類, fc.d日付関係.西暦YM_Int(請求_利用者情報.請求年月_月初))
		m事業開始日 = jjV2.詳細_小規模多機能_事業開始日
		
		'予定済みのスケジュールが存在する場合、その値を継承する。
		If mIsScreen2Dataの処理中 Then Exit Sub
		
		With CType(クライアントForm, f吹き出し_73_小規模多機能)
			
			'新規作成のスケジュールの場合、画面に表示されてなかったスケジュールの値から処理
			If mIs新規スケジュール = True Then
				Dim スケジュールデータ As c月間DB_データ
				Dim 先に入力された週間スケジュールデータ As c週間DB_データ
				
				スケジュールデータ = Nothing
				' The first monthly record with the same service kind and provider is picked as
				' the source whose settings are inherited.
				For Each db As c月間DB_データ In 請求_利用者情報._p予定または実績_月間DBデータ_リスト
					If db.Intサービス種類 = mData.スケジュールデータ.intサービス種類 AndAlso db.FK_サービス事業所 = jjV2.PK_サービス事業者 Then
						If db.Is地域密着型_7X_初期加算行 OrElse db.Is地域密着型_7X_減算独立行 Then Continue For
						'初期加算行、または、独立した減算行の場合、
						'初期加算行、独立した減算行で値を変更した後、他の行を表示して、再度本行を表示した場合
						'初期加算行・独立減算行に値が引き継がれてしまう。
						'(独立した減算行の場合、本来の表示されたスケジュールの値が採用される)
						スケジュールデータ = db
						Exit For
					End If
				Next
				
				先に入力された週間スケジュールデータ = Nothing
				' The first weekly-plan record with the same service kind and provider is the
				' other possible source.
				For Each sc As c週間DB_データ In 請求_利用者情報.DB週間プラン_リスト
					If sc.Intサービス種類 = mData.スケジュールデータ.intサービス種類 AndAlso sc.FK_サービス事業所 = jjV2.PK_サービス事業者 Then
						先に入力された週間スケジュールデータ = sc
						Exit For
					End If
				Next
				
				' On the monthly view an existing monthly record wins. A weekly plan is used only
				' on the 予定管理 tab. Either one ends the method, so the provider defaults below are
				' skipped.
				If データ_週間or月間 = en.吹き出し_週間or月間.月間 Then
					
					If Not スケジュールデータ Is Nothing Then
						s_data2screen_新規スケジュールのとき既存のスケジュールから値参照(スケジュールデータ.対象_7X_小規模多機能_認知症加算, スケジュールデータ.対象_7X_小規模多機能_過少サービス減算あり, スケジュールデータ.対象_7X_小規模多機能_市町村独自加算, スケジュールデータ.対象_XX_減算指定, スケジュールデータ.対象_7X_小規模多機能_看護職員配置加算, スケジュールデータ.対象_XX_サービス提供体制強化加算, スケジュールデータ.対象_XX_介護職員処遇改善加算, スケジュールデータ.対象_7X_小規模多機能_事業開始時支援加算, スケジュールデータ.対象_XX_同一建物居住減算)
						Exit Sub
					ElseIf Run.MajorNo = en.タブボタン_番号.予定管理 Then
						If Not 先に入力された週間スケジュールデータ Is Nothing Then
							s_data2screen_新規スケジュールのとき既存のスケジュールから値参照(先に入力された週間スケジュールデータ.対象_7X_小規模多機能_認知症加算, 先に入力された週間スケジュールデータ.対象_7X_小規模多機能_過少サービス減算あり, 先に入力された週間スケジュールデータ.対象_7X_小規模多機能_市町村独自加算, 先に入力された週間スケジュールデータ.対象_XX_減算指定, 先に入力された週間スケジュールデータ.対象_7X_小規模多機能_看護職員配置加算, 先に入力された週間スケジュールデータ.対象_XX_サービス提供体制強化加算, 先に入力された週間スケジュールデータ.対象_XX_介護職員処遇改善加算, 先に入力された週間スケジュールデータ.対象_7X_小規模多機能_事業開始時支援加算, 先に入力された週間スケジュールデータ.対象_XX_同一建物居住減算)
							Exit Sub
						End If
					End If
				End If
				
				' The weekly view prefers the weekly plan and falls back to a monthly record.
				If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
					If Not 先に入力された週間スケジュールデータ Is Nothing Then
						
						s_data2screen_新規スケジュールのとき既存のスケジュールから値参照(先に入力された週間スケジュールデータ.対象_7X_小規模多機能_認知症加算, 先に入力された週間スケジュールデータ.対象_7X_小規模多機能_過少サービス減算あり, 先に入力された週間スケジュールデータ.対象_7X_小規模多機能_市町村独自加算, 先に入力された週間スケジュールデータ.対象_XX_減算指定, 先に入力された週間スケジュールデータ.対象_7X_小規模多機能_看護職員配置加算, 先に入力された週間スケジュールデータ.対象_XX_サービス提供体制強化加算, 先に入力された週間スケジュールデータ.対象_XX_介護職員処遇改善加算, 先に入力された週間スケジュールデータ.対象_7X_小規模多機能_事業開始時支援加算, 先に入力された週間スケジュールデータ.対象_XX_同一建物居住減算)
						Exit Sub
					ElseIf Not スケジュールデータ Is Nothing Then
						
						s_data2screen_新規スケジュールのとき既存のスケジュールから値参照(スケジュールデータ.対象_7X_小規模多機能_認知症加算, スケジュールデータ.対象_7X_小規模多機能_過少サービス減算あり, スケジュールデータ.対象_7X_小規模多機能_市町村独自加算, スケジュールデータ.対象_XX_減算指定, スケジュールデータ.対象_7X_小規模多機能_看護職員配置加算, スケジュールデータ.対象_XX_サービス提供体制強化加算, スケジュールデータ.対象_XX_介護職員処遇改善加算, スケジュールデータ.対象_7X_小規模多機能_事業開始時支援加算, スケジュールデータ.対象_XX_同一建物居住減算)
						Exit Sub
					End If
				End If
				
			End If
			
            ' Reached for existing schedules or when nothing could be inherited. Only codes 2 and
            ' 3 change the radios, so the "none" button is never selected here.
            If "2" = Mid(m看護職員配置加算_デフォルト値, 1, 1) Then .RadioButton394.Checked = True
            If "3" = Mid(m看護職員配置加算_デフォルト値, 1, 1) Then .RadioButton393.Checked = True
			'市町村独自加算(cmb市町村独自加算があとから作られる為、数値代入の為に一度変数に代入してる)
			i = ToInt(m市町村独自加算_デフォルト値, False)
			' Turns the 1-based default into a combo index. Defaults of 0 or 1 both give index 0,
			' and a default of 3 gives index 2.
			If 0 < i Then i = i - 1
			.cmb市町村独自加算.SelectedIndex = i
			.CheckBox2.Checked = (2 = ToInt(m事業所開始時支援加算_デフォルト値, False))
		End With
		
    End Sub

    ''' <summary>
    ''' Copies another schedule's settings onto the form without running recalculations or change
    ''' warnings. The caller recalculates afterwards.
    ''' </summary>
    Private Sub s_data2screen_新規スケジュールのとき既存のスケジュールから値参照(ByVal i認知症加算 As String, ByVal i過少サービス減算 As String, ByVal i市町村独自加算 As Integer, ByVal i減算指定 As String, ByVal i看護職員配置加算 As String, ByVal iサービス提供体制加算 As String, ByVal i介護職員処遇改善加算 As String, ByVal i事業開始時支援加算 As String, ByVal i同一建物居住減算 As String)
        Dim mIsScreen2Data処理中_保 As Boolean
        Dim mIsData2Screen処理中_保 As Boolean
        With CType(クライアントForm, f吹き出し_73_小規模多機能)
            ' Both guard states are saved and forced on, so each Checked change below returns
            ' early in the handlers; they are restored at the end.
            mIsScreen2Data処理中_保 = mIsScreen2Dataの処理中
            mIsData2Screen処理中_保 = IsData2Screen処理中
            mIsScreen2Dataの処理中 = True
            s_set共通コントロール_メッセージ抑止フラグ(True)

            ' Codes that convert to 1 or less select the "none" option of each group.
            .RadioButton7.Checked = (ToInt(i認知症加算, False) <= 1)
            .RadioButton6.Checked = (2 = ToInt(i認知症加算, False))
            .RadioButton1.Checked = (3 = ToInt(i認知症加算, False))
            .CheckBox1.Checked = (2 = ToInt(i過少サービス減算, False))

            ' Math.Max keeps the index at 0 or above when the stored value is 0 or missing.
            .cmb市町村独自加算.SelectedIndex = Math.Max(0, mAdo.Null2Int(i市町村独自加算) - 1)

            ' The reduction type is found by a marker character in the text, with "超" checked
            ' before "欠"; text with neither marker means no reduction.
            If 0 < InStr(i減算指定, "超") Then
                .radio減算_定員超過.Checked = True
            ElseIf 0 < InStr(i減算指定, "欠") Then
                .radio減算_職員欠員.Checked = True
            Else
                .radio減算_なし.Checked = True
            End If

            .RadioButton395.Checked = (ToInt(i看護職員配置加算, False) <= 1)
            .RadioButton394.Checked = (2 = ToInt(i看護職員配置加算, False))
            .RadioButton393.Checked = (3 = ToInt(i看護職員配置加算, False))

            .RadioButton5.Checked = (ToInt(iサービス提供体制加算, False) <= 1)
            .RadioButton4.Checked = (2 = ToInt(iサービス提供体制加算, False))
            .RadioButton3.Checked = (3 = ToInt(iサービス提供体制加算, False))
            .RadioButton2.Checked = (4 = ToInt(iサービス提供体制加算, False))

            .RadioButton11.Checked = (ToInt(i介護職員処遇改善加算, False) <= 1)
            .RadioButton10.Checked = (2 = ToInt(i介護職員処遇改善加算, False))
            .RadioButton9.Checked = (3 = ToInt(i介護職員処遇改善加算, False))
            .RadioButton8.Checked = (4 = ToInt(i介護職員処遇改善加算, False))

            .CheckBox2.Checked = (2 = ToInt(i事業開始時支援加算, False))

            .CheckBox5.Checked = (2 = ToInt(i同一建物居住減算, False))

            ' The message-suppression setting is restored from the IsData2Screen処理中 value captured
            ' on entry.
            mIsScreen2Dataの処理中 = mIsScreen2Data処理中_保
            s_set共通コントロール_メッセージ抑止フラグ(mIsData2Screen処理中_保)
        End With
    End Sub
	
	
	''' <summary>
	''' Radio groups raise CheckedChanged for the button that is cleared as well as the one that is
	''' set. Handling only the checked one recalculates once per switch.
	''' </summary>
	Private Sub クライアントForm_RadioButton_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim rdbtn As RadioButton = CType(sender, RadioButton)
		If rdbtn.Checked = False Then Exit Sub
		
		If mIsScreen2Dataの処理中 = True Then Exit Sub
		
		InvokeScreen2Data()
		
		m事業所リスト.RefreshJigyosyoList()
	End Sub
	
	
	Private Sub クライアントForm_Value_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
		' Control changes made in code while the guard is set trigger no warnings and no
		' recalculation.
		If mIsScreen2Dataの処理中 = True Then Exit Sub
		
		With CType(クライアントForm, f吹き出し_73_小規模多機能)
			'******************** 警告メッセージ(デフォルト値の設定と異なる) =============================
			If sender.Equals(.RadioButton394) AndAlso .RadioButton394.Checked = True Then
			ElseIf sender.Equals(.RadioButton393) AndAlso .RadioButton393.Checked = True Then
			Else
				GoTo L10
			End If
			'-- 看護職員配置加算 --
			If sender.Equals(.RadioButton394) AndAlso .RadioButton394.Checked = True AndAlso "2" <> Mid(m看護職員配置加算_デフォルト値, 1, 1) Then
				' Warns only when a provider has been chosen, since before that the stored
				' defaults describe no provider.
				If "" <> mData.スケジュールデータ.FK_事業所 Then
					ShowMsg("事業所情報の「看護職員配置加算(" & m看護職員配置加算_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
				End If
			End If
			If sender.Equals(.RadioButton393) AndAlso .RadioButton393.Checked = True AndAlso "3" <> Mid(m看護職員配置加算_デフォルト値, 1, 1) Then
				If "" <> mData.スケジュールデータ.FK_事業所 Then
					ShowMsg("事業所情報の「看護職員配置加算(" & m看護職員配置加算_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
				End If
			End If
			GoTo L20
L10: 
			'-- 市町村独自加算 --
			If sender.Equals(.cmb市町村独自加算) AndAlso 0 < .cmb市町村独自加算.SelectedIndex AndAlso 1 >= ToInt(m市町村独自加算_デフォルト値, False) Then
				If "" <> mData.スケジュールデータ.FK_事業所 Then
					ShowMsg("事業所情報の「市町村独自加算(" & m市町村独自加算_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
				End If
			ElseIf TypeOf sender Is RadioButton AndAlso CType(sender, RadioButton).Checked = True Then
				'-- 認知症加算 --
				If CType(sender, RadioButton).Equals(.RadioButton1) Then
					Dim t_Flg As Boolean = False
					Dim i As Integer
					For i = 1 To 31
						If "要介護２" = m要介護度リスト(i) Then
							t_Flg = True
							Exit For
						End If
					Next 
					If t_Flg = False Then
						If MsgBox("認知症加算Ⅱは「要介護２」で算定可能です。" & vbCr & vbCr & "算定しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
							' The revert to "none" runs under the guard so that it does not fire
							' this handler again; the recalculation below then reads the reverted
							' state.
							mIsScreen2Dataの処理中 = True
							.RadioButton7.Checked = True
							mIsScreen2Dataの処理中 = False
						End If
					End If
				End If
			ElseIf sender.Equals(.CheckBox2) AndAlso .CheckBox2.Checked Then
				'--事業開始時支援加算--
				If Not mAdo.isNullDate(m事業開始日) Then
					' The business start month, moved by 12 months, is compared with the billing
					' month as year-month integers. Reaching it asks the user to confirm, and a No
					' unchecks the box under the guard.
					Dim iaf As Integer = fc.d日付関係.西暦YM_Int翌月または前月(fc.d日付関係.西暦YM_Int(m事業開始日), 12)
					If iaf <= fc.d日付関係.西暦YM_Int(請求_利用者情報.請求年月_月初) Then
						If MsgBox("事業開始日から12ヶ月以上経過しています。 - 事業開始日：" & fc.d日付関係.和暦YMD(m事業開始日, False) & vbCr & vbCr & "算定しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
							mIsScreen2Dataの処理中 = True
							CType(sender, CheckBox).Checked = False
							mIsScreen2Dataの処理中 = False
						End If
					End If
				End If
			End If
L20: 
		End With
		
		' Every path, including the reverts above, ends with a recalculation and a refreshed
		' provider list.
		InvokeScreen2Data()
		
		m事業所リスト.RefreshJigyosyoList()
	End Sub
	
	''' <summary>
	''' The billing-unit radios go to the handler that acts only on the checked button. The other
	''' wired controls go to クライアントForm_Value_Changed, which also raises the change warnings.
	''' </summary>
	Private Sub AddHandler_Sub()
		'***** RadioButton *****
		AddHandler クライアントForm.radio給付単位_１ヶ月.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
		AddHandler クライアントForm.radio給付単位_日割り.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
		
		AddHandler クライアントForm.radioサービス種別_通所サービス.CheckedChanged, AddressOf クライアントForm_Value_Changed
		AddHandler クライアントForm.radioサービス種別_訪問サービス.CheckedChanged, AddressOf クライアントForm_Value_Changed
		AddHandler CType(クライアントForm, f吹き出し_73_小規模多機能).radioサービス種別_宿泊サービス.CheckedChanged, AddressOf クライアントForm_Value_Changed
		AddHandler CType(クライアントForm, f吹き出し_73_小規模多機能).radioサービス種別_初期加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
		'***** MyTime *****
		AddHandler クライアントForm.time開始時間.TextChanged, AddressOf クライアントForm_Value_Changed
		AddHandler クライアントForm.time終了時間.TextChanged, AddressOf クライアントForm_Value_Changed
		'***** ComboBox *****
		AddHandler クライアントForm.cmb日割_開始日.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
		AddHandler クライアントForm.cmb日割_終了日.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
		'***** CheckBox *****
		AddHandler CType(クライアントForm, f吹き出し_73_小規模多機能).CheckBox1.CheckedChanged, AddressOf クライアントForm_Value_Changed
		AddHandler CType(クライアントForm, f吹き出し_73_小規模多機能).RadioButton7.CheckedChanged, AddressOf クライアントForm_Value_Changed
		AddHandler CType(クライアントForm, f吹き出し_73_小規模多機能).RadioButton6.CheckedChanged, AddressOf クライアントForm_Value_Changed
		AddHandler CType(クライアントForm, f吹き出し_73_小規模多機能).RadioButton1.CheckedChanged, AddressOf クライアントForm_Value_Changed
		AddHandler CType(クライアントForm, f吹き出し_73_小規模多機能).CheckBox2.CheckedChanged, AddressOf クライアントForm_Value_Changed
		AddHandler CType(クライアントForm, f吹き出し_73_小規模多機能).RadioButton395.CheckedChanged, AddressOf クライアントForm_Value_Changed
		AddHandler CType(クライアントForm, f吹き出し_73_小規模多機能).RadioButton394.CheckedChanged, AddressOf クライアントForm_Value_Changed
		AddHandler CType(クライアントForm, f吹き出し_73_小規模多機能).RadioButton393.CheckedChanged, AddressOf クライアントForm_Value_Changed
		AddHandler CType(クライアントForm, f吹き出し_73_小規模多機能).cmb市町村独自加算.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
	End Sub
	
	''' <summary>
	''' The base class handles the time change first; a recalculation follows only outside the
	''' guard.
	''' </summary>
	Public Overrides Sub クライアントForm_XX_時間_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If mIsScreen2Dataの処理中 Then Exit Sub

		InvokeScreen2Data()
	End Sub
	
	''' <summary>
	''' The base class records the clicked day first; a recalculation follows only outside the
	''' guard.
	''' </summary>
	Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
		MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If mIsScreen2Dataの処理中 Then Exit Sub

		InvokeScreen2Data()
	End Sub
End Class
