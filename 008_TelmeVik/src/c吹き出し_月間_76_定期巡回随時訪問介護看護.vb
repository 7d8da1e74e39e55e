' Edits one schedule row of service kind 76 in a popup: the constructor builds the form and the
' day lists and wires the control events, and 初期表示処理 loads the row held in mData.スケジュールデータ into
' the controls. Control changes reach InvokeScreen2Data through the change handlers; it writes the
' screen back into the row, rebuilds the row through the base class and reports failed checks in
' lblMsg. Picking an office presets the fee class, the add-ons and the 日割 period from that office
' and from the month's existing rows. The mCtl_chk markers last for one pass, and
' IsScreen2Dataの処理中 together with _DisableControlEvent blocks reentry.
Option Explicit On

Public Class c吹き出し_月間_76_定期巡回随時訪問介護看護
    Inherits c吹き出し_画面_共通
    Public WithEvents クライアントForm As f吹き出し_76_定期巡回随時訪問介護看護

    Public mData As c吹き出し_データ_共通
    ''' <summary>
    ''' Care level per day of the month, filled for indices 1 to 31. Createサービス種類別スケジュール reads the
    ''' entry for the service start day, and InvokeScreen2Data rejects any selected calendar day
    ''' whose entry contains 要支援.
    ''' </summary>
    Private m要介護度リスト(31) As String

    ''' <summary>
    ''' Selected-day flags for days 1 to 31, kept in step with the calendar. The constructor seeds
    ''' it, 初期表示処理 and calendar clicks copy the calendar's _My選択日リスト back into it, and
    ''' s_renewカレンダー選択日 pushes it back to the calendar.
    ''' </summary>
    Private m提供票日付リスト() As Boolean

    ''' <summary>
    ''' Set in 初期表示処理 from Run.吹き出し表示直前の_スケジュールは新規吹き出し. When False, the 日割 defaults are skipped, the
    ''' billing-unit radios stay disabled and the service-type radios are locked by
    ''' s_setコントロール有効_無効.
    ''' </summary>
    Private mIs新規吹き出し As Boolean
    ''' <summary>
    ''' For a 通所利用減算 row, the matching regular row found by s_find減算行のとき登録済み親の本体行, or Nothing. Its
    ''' fee class, qualification and municipal add-on are copied onto the screen, and finding it
    ''' disables the fee and add-on areas.
    ''' </summary>
    Private m減算行のとき親の本体行_スケジュール As c月間DB_データ

    ''' <summary>
    ''' Read only in negated form inside s_setコントロール有効_無効; while it is False, the 随時 radios and the
    ''' initial add-on radio can be enabled.
    ''' </summary>
    Private mIsサービス種別のロック As Boolean
    Private mIsサービス種別固定フラグ As Boolean = False

    ''' <summary>
    ''' Key of the office last chosen in クライアントForm_事業所選択後のデフォルト値を設定. s_set看護系加算のデフォルト設定 scans the
    ''' month's rows for this key rather than for the schedule's FK_事業所.
    ''' </summary>
    Private m選択済み_FK_事業所 As String
    Private m施設区分 As String                    '18.定期巡回随時訪問介護看護費区分
    Private m特別管理加算区分_設定済み値 As String 'パフォーマンス向上 for カレンダークリック時
    Private m緊急時訪問看護加算_デフォルト値 As String '事業所情報
    Private m特別管理体制_デフォルト値 As String       '事業所情報
    ''' <summary>
    ''' Office default for the municipal add-on. Choosing a non-zero combo index while this is 1 or
    ''' less triggers a warning, and when no existing row supplies a value the combo is set to this
    ''' value minus 1, but not below 0.
    ''' </summary>
    Private m市町村独自加算_デフォルト値 As String
    ''' <summary>
    ''' Markers set by クライアントForm_Value_Changed when the matching checkbox (or, for 特別管理, one of its
    ''' Ⅰ/Ⅱ radios) was the sender. They are cleared before and after that handler's pass.
    ''' InvokeScreen2Data claims or releases an office designation only while the matching marker is
    ''' set, so a pass started any other way keeps the stored designations.
    ''' </summary>
    Private mCtl_chk緊急時加算 As Control
    Private mCtl_chk特別管理加算 As Control
    Private mCtl_chk退院時共同 As Control
    Private mCtl_chkターミナル As Control

    ''' <summary>
    ''' Gate for s_renewカレンダー選択日, which returns at once when this is False. It is set True by
    ''' calendar clicks, by changes to the 給付単位 radios or the 日割 combos, and around the forced
    ''' refresh in s_setコントロール有効_無効.
    ''' </summary>
    Private mIsカレンダーClick As Boolean


    ''' <summary>
    ''' Builds the form, registers it as Run.クライアントForm and prepares the day lists. i提供票_日付リスト, when
    ''' given, holds preset days and freezes the calendar.
    ''' </summary>
    Sub New(ByRef iスケジュールデータ As c月間スケジュール76_定期巡回随時訪問介護看護, ByRef riyosyaInf As c請求_利用者情報, ByRef i提供票_日付リスト() As Boolean)

        m事業所リスト.JigyosyoListOptionFukidasiSyurui = ToInt(iスケジュールデータ.サービス種類, False)

        クライアントForm = New f吹き出し_76_定期巡回随時訪問介護看護

        'dauble起動を暫定的に許容
        Run.SaveクライアントForm = Run.クライアントForm
        ' The previous global form is kept in Run.SaveクライアントForm before this form replaces it in
        ' Run.クライアントForム.
        Run.クライアントForm = クライアントForm

        ' The municipal add-on combo is filled before AddHandler_Sub attaches the handlers, so
        ' filling it does not reach クライアントForm_Value_Changed.
        c登録_事業所画面.Make市町村独自加算Combo(クライアントForm.cmb市町村独自加算, iスケジュールデータ.intサービス種類)

        AddHandler_Sub()

        ' mData wraps the base control list, the user's billing information and the schedule;
        ' every later step reads and writes the schedule through mData.スケジュールデータ.
        mData = New c吹き出し_データ_共通(MyBase.CreateControlList, riyosyaInf, iスケジュールデータ, Nothing)
        クライアントForm.dateカレンダー._Myデフォルト年月 = fc.d日付関係.月初(請求_利用者情報.請求年月_月初)

        ' ReDim(31) gives indices 0 to 31, so a day number indexes the array directly.
        ReDim m提供票日付リスト(31)
        ' A preset day list disables the calendar, so the user cannot change those days.
        If i提供票_日付リスト IsNot Nothing Then
            クライアントForm.dateカレンダー.Enabled = False
            ' For an initial add-on schedule only two days are copied: the first preset day and
            ' the last day of the run that starts there. Example: preset days 5, 6, 7 and 20 give
            ' flags on 5 and 7 only.
            If iスケジュールデータ.Is小規模多機能_初期加算の期間_スケジュール Then
                Dim i As Integer
                For i = 1 To 31
                    m提供票日付リスト(i) = i提供票_日付リスト(i)
                    If m提供票日付リスト(i) Then Exit For
                Next
                ' Starts from the day after the first selected one. If no day was selected, the
                ' first loop leaves i at 32, so this loop does not run.
                For i = i + 1 To 31
                    If i = 31 OrElse i提供票_日付リスト(i + 1) = False Then
                        m提供票日付リスト(i) = i提供票_日付リスト(i)
                        Exit For
                    End If
                Next
            Else
                ' Otherwise every preset day is copied, and the calendar shows the same days as
                ' selected.
                For i As Integer = 1 To 31
                    m提供票日付リスト(i) = i提供票_日付リスト(i)
                Next
                クライアントForm.dateカレンダー._My選択日リスト = m提供票日付リスト
            End If
        End If

        ' Copies days 1 to 31 of the insurance card's care-level list.
        For i As Integer = 1 To 31
            m要介護度リスト(i) = riyosyaInf.保険証情報.要介護リスト(i)
        Next

        ' Without a preset list, an existing schedule's start day is marked selected, except when
        ' the instance is the weekly subclass.
        If i提供票_日付リスト Is Nothing AndAlso isNullDate(iスケジュールデータ.サービス開始_日時) = False Then
            If TypeOf Me Is c吹き出し_週間_76_定期巡回随時訪問介護看護 Then
                'HACK: 吹き出し_週間_定期巡回随時訪問介護看護 のとき、サービス開始日がセットされている場合はカレンダー用のチェックは行わない
            Else
                m提供票日付リスト(d日付関係.日付D_Int(iスケジュールデータ.サービス開始_日時)) = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each 画面_ property hands one control of クライアントForm to the base class. 画面_lbl開始日 and 画面_lbl終了日
    ''' return Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_base背景() As PictureBox
        Get
            Return Me.クライアントForm.base背景
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_picタイトル() As System.Windows.Forms.PictureBox
        Get
            Return Me.クライアントForm.picタイトル
        End Get

    End Property
    Public Overrides ReadOnly Property 画面_lblサービス種類タイトル() As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lblサービス種類タイトル
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_dateカレンダー() As MyCalendar
        Get
            Return Me.クライアントForm.dateカレンダー
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_text開始時間() As MyTime
        Get
            Return Me.クライアントForm.time開始時間
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_text終了時間() As MyTime
        Get
            Return Me.クライアントForm.time終了時間
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl時間間隔() As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lblDuration
        End Get
    End Property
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
    Public Overrides ReadOnly Property 画面_lblMsg() As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lblMsg
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl単位数() As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lbl単位数
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl事業所名称() As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lbl事業所名称
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_OK_ボタン() As System.Windows.Forms.Button
        Get
            Return Me.クライアントForm.btnOK
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Cancel_ボタン() As System.Windows.Forms.Button
        Get
            Return Me.クライアントForm.btnCancel
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_削除_ボタン() As System.Windows.Forms.Button
        Get
            Return Me.クライアントForm.btn削除
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ツールチップ() As System.Windows.Forms.ToolTip
        Get
            Return Me.クライアントForm.ToolTip1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_給付単位_１ヶ月() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.radio給付単位_１ヶ月
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_給付単位_日割り() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.radio給付単位_日割り
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_cmb日割_開始日() As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmb日割_開始日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_cmb日割_終了日() As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmb日割_終了日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl日割_期間() As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lbl日割り期間
        End Get
    End Property
    ''' <summary>
    ''' The 強化加算 accessors map なし, Ⅰ, Ⅱ and Ⅲ onto RadioButton15 down to RadioButton12;
    ''' s_set既存のスケジュールから加算などのデフォルト設定 sets them through these accessors.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton15
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton14
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton13
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅲ() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton12
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_事業所提供地域() As System.Windows.Forms.Panel
        Get
            Return Me.クライアントForm.Panel5
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_中山間地域事業所() As System.Windows.Forms.CheckBox
        Get
            Return Me.クライアントForm.CheckBox1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_中山間地域利用者() As System.Windows.Forms.CheckBox
        Get
            Return Me.クライアントForm.CheckBox4
        End Get
    End Property
    ''' <summary>
    ''' The 処遇改善 accessors likewise map なし to Ⅲ onto RadioButton11 down to RadioButton8.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_なし() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton11
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅰ() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton10
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅱ() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton9
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅲ() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton8
        End Get
    End Property


    ''' <summary>
    ''' Reads the weekday text straight from the current schedule object.
    ''' </summary>
    Public Overrides ReadOnly Property 週間データ用_曜日() As String
        Get
            Return (CType(Me.mData.スケジュールデータ, c月間スケジュール76_定期巡回随時訪問介護看護)).週間データ用_曜日
        End Get
    End Property

    ''' <summary>
    ''' Builds a new schedule object for the given start and end. It copies the values already
    ''' stored in the current schedule, uses the care level of the start day and the office passed
    ''' in, and turns boolean flags into the '2.あり' / '1.なし' codes the constructor takes.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As c請求_基本

        Dim s7X As c月間スケジュール76_定期巡回随時訪問介護看護 = Nothing
        Dim iスケジュール As c月間スケジュール76_定期巡回随時訪問介護看護
        iスケジュール = CType(Me.mData.スケジュールデータ, c月間スケジュール76_定期巡回随時訪問介護看護)

        ' Example: a start on the 12th reads m要介護度リスト(12).
        Dim 要介護度 As String = Me.m要介護度リスト(d日付関係.日付D_Int(サービス開始日時))

        '☆☆☆週間データをそのまま転用してはいけない→コンストラクタでリレーション付ける
        Dim s施設区分 As String = ""
        Dim Is看護 As Boolean = False
        With iスケジュール
            ' When the row has a service name, the facility class is derived from that name.
            ' Without one (a new row), it falls back to the office default 事業所情報デフォルト値_施設区分.
            If .サービス名称 <> "" Then
                s施設区分 = c月間DB_データ.f_Get定期巡回随時訪問介護看護_施設区分(.サービス名称)
                Is看護 = c月間DB_データ.f_Is定期巡回随時訪問介護看護_訪問看護サービスを行う(.サービス名称)
            Else
                s施設区分 = 事業所情報デフォルト値_施設区分
                Is看護 = (1 = ToInt(s施設区分, False))
            End If

            ' Terminal care, emergency visits and 通所利用減算 are passed as codes, and a fixed '1.非該当'
            ' follows the terminal-care code. The facility class computed above is passed near the
            ' end.
            s7X = New c月間スケジュール76_定期巡回随時訪問介護看護(ToInt(.サービス種類, False), True, .更新キー, jjV2, mData.請求_利用者情報.公費リスト, 要介護度, サービス開始日時, サービス終了日時, .訪問介護看護費区分, .サービス種別, .有無_看護サービスあり, .資格者区分, CStr(IIf(.有無_ターミナルケア, "2.あり", "1.なし")), "1.非該当", .死亡日, CStr(IIf(.有無_緊急時訪問看護, "2.あり", "1.なし")), .特別管理加算区分, .指定済み_緊急時訪問加算_FK_事業所, .指定済み_特別管理加算_FK_事業所, .指定済み_特別管理加算_区分, .指定済み_退院時共同指導加算_FK_事業所_1回目, .指定済み_退院時共同指導加算_サービス種類_1回目, .摘要_指導加算_指導日_1回目, .指定済み_退院時共同指導加算_FK_事業所_2回目, .指定済み_退院時共同指導加算_サービス種類_2回目, .摘要_指導加算_指導日_2回目, .指定済み_ターミナルケア加算_FK_事業所, .Is日割タイプ, .日割_サービス開始日付, .日割_サービス終了日付, .日割_月間リスト, .市町村独自加算, CStr(IIf(.有無_通所利用減算, "2.あり", "1.なし")), .Is中山間地域_事業所加算, .Is中山間地域_利用者加算, s施設区分, .対象_XX_サービス提供体制強化, 加算_介護職員処遇改善加算)
        End With

        Return s7X

    End Function

    ''' <summary>
    ''' Entry point when the popup opens. It sets up the controls, shows the calendar in the monthly
    ''' variant or the weekly controls otherwise, then loads the schedule into the screen.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()

        With Me.クライアントForm

            InitContorols()

            If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                InitControls_週間()
            Else
                .dateカレンダー.Visible = True
            End If

        End With

        初期表示処理()

    End Sub

    ''' <summary>
    ''' Releases the form reference; the members here use クライアントForm without a Nothing check.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()

        クライアントForm = Nothing

    End Sub

    ''' <summary>
    ''' Hands the shared data object to the base class; Getフォーム_クライアント below does the same for the
    ''' form.
    ''' </summary>
    Public Overrides Function Getデータ_基本() As cデータ_基本

        Return mData

    End Function

    Public Overrides Function Getフォーム_クライアント() As Form

        Return クライアントForm

    End Function

    ''' <summary>
    ''' Returns True for any input; the checks for this screen run in InvokeScreen2Data and report
    ''' through lblMsg.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean


        Return True
    End Function

    ''' <summary>
    ''' Asserts that the office cache is present, then returns True with an empty error list; no
    ''' office property is examined.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo,
                                      ByRef errItems As List(Of String)) As Boolean

        _Assert(iキャッシュ_データ IsNot Nothing, "プロパティ確認：事業所情報がNothing")

        errItems = New List(Of String)
        事業所情報_プロパティ_確認 = True

        Dim row As String = ""
        With CType(Me.mData.スケジュールデータ, c月間スケジュール76_定期巡回随時訪問介護看護)
            With iキャッシュ_データ

            End With
        End With
    End Function

    ''' <summary>
    ''' 前画面でユーザ操作があった直後、初期表示・月状態を反映 処理
    ''' </summary>
    Public Sub 初期表示処理()

        ' Runs once when the popup opens. It loads office defaults and sets the fee-class,
        ' service-type, add-on and qualification controls from the schedule. Then it turns events
        ' on and runs one InvokeScreen2Data pass, so the schedule and the unit count match the
        ' screen.
        With Me.クライアントForm

            Dim s7x As c月間スケジュール76_定期巡回随時訪問介護看護 = CType(Me.mData.スケジュールデータ, c月間スケジュール76_定期巡回随時訪問介護看護)
            ' Whether the row is new decides how the fee class is preset below and, later, which
            ' controls stay editable.
            Me.mIs新規吹き出し = Run.吹き出し表示直前の_スケジュールは新規吹き出し

            '---------------------------------------------------
            'メンバ変数の初期化
            '---------------------------------------------------
            If "" <> s7x.FK_事業所 Then
                ' When the row has an office, its defaults are read. The facility class uses the
                ' month of the service start; the emergency, special-management and municipal
                ' settings use the billing month.
                Dim j事業所 As cCashJigyosyo = CType(mCashManager.Get_サービス事業所情報_PK_Key(s7x.FK_事業所), cCashJigyosyo)
                '施設区分,市町村独自加算, 緊急時訪問看護加算, 特別管理体制
                事業所情報デフォルト値_施設区分 = j事業所.f_Get事象優先_事業所体制_施設区分(s7x.intサービス種類, fc.d日付関係.西暦YM_Int(s7x.サービス開始_日時))
                Me.m緊急時訪問看護加算_デフォルト値 = j事業所.f_Get事象優先_事業所体制_訪問看護_緊急時加算(s7x.intサービス種類, fc.d日付関係.西暦YM_Int(請求_利用者情報.請求年月_月初))
                Me.m特別管理体制_デフォルト値 = j事業所.f_Get事象優先_事業所体制_訪問看護_特別管理加算(s7x.intサービス種類, fc.d日付関係.西暦YM_Int(請求_利用者情報.請求年月_月初))

                ' The stored special-management class is remembered so that ticking the checkbox
                ' again can restore the Ⅰ/Ⅱ radio.
                Me.m特別管理加算区分_設定済み値 = s7x.指定済み_特別管理加算_区分

                'デフォルト値を設定する（レセプト印字時はそのまま使用するので）
                '施設区分は、フォームコンストラクタでデフォルト値を設定すること
                '（選択事業所の施設区分を見て使用するボタンを切り替え表示するため）
                s7x.特別管理加算区分 = s7x.指定済み_特別管理加算_区分

                Me.m市町村独自加算_デフォルト値 = j事業所.f_Get事象優先_事業所体制_地域密着_市町村独自加算(s7x.intサービス種類, fc.d日付関係.西暦YM_Int(請求_利用者情報.請求年月_月初))
            Else
                ' A row without an office starts on the monthly (１ヶ月) billing unit.
                .radio給付単位_１ヶ月.Checked = True
            End If

            '------------------------------------------------------------
            '訪問介護看護費区分
            If s7x.サービス種別 = en.定期巡回随時訪問介護看護サービス種別.通所利用減算 Then
                ' A 通所利用減算 row keeps the fee class stored on it: '1' selects RadioButton7, '2'
                ' RadioButton22 and '3' RadioButton23.
                .RadioButton7.Checked = (1 = ToInt(s7x.訪問介護看護費区分, False))
                .RadioButton22.Checked = (2 = ToInt(s7x.訪問介護看護費区分, False))
                .RadioButton23.Checked = (3 = ToInt(s7x.訪問介護看護費区分, False))

            ElseIf Me.mIs新規吹き出し Then
                '新規の設定

                If 2 = ToInt(事業所情報デフォルト値_施設区分, False) Then
                    ' A new row at an office with facility class 2 is preset to the third fee
                    ' class.
                    .RadioButton23.Checked = True '"3.Ⅱ<連携型>"
                Else
                    ' Other new rows use the fee class already on the schedule; a blank class
                    ' leaves all three radios unchecked.
                    .RadioButton7.Checked = (1 = ToInt(s7x.訪問介護看護費区分, False))
                    .RadioButton22.Checked = (2 = ToInt(s7x.訪問介護看護費区分, False))
                    .RadioButton23.Checked = (3 = ToInt(s7x.訪問介護看護費区分, False))
                End If

            Else
                ' An existing row derives its fee class from the service name. Facility class 1
                ' without nursing gives RadioButton7, class 1 with nursing gives RadioButton22,
                ' and class 2 gives RadioButton23.
                .RadioButton7.Checked = (1 = ToInt(c月間DB_データ.f_Get定期巡回随時訪問介護看護_施設区分(s7x.サービス名称), False) _
                                            AndAlso False = c月間DB_データ.f_Is定期巡回随時訪問介護看護_訪問看護サービスを行う(s7x.サービス名称))
                .RadioButton22.Checked = (1 = ToInt(c月間DB_データ.f_Get定期巡回随時訪問介護看護_施設区分(s7x.サービス名称), False) _
                                             AndAlso True = c月間DB_データ.f_Is定期巡回随時訪問介護看護_訪問看護サービスを行う(s7x.サービス名称))
                .RadioButton23.Checked = (2 = ToInt(c月間DB_データ.f_Get定期巡回随時訪問介護看護_施設区分(s7x.サービス名称), False))

            End If

            'サービス種別
            .RadioButton6.Checked = (s7x.サービス種別 = en.定期巡回随時訪問介護看護サービス種別.定期巡回)
            .RadioButton16.Checked = (s7x.サービス種別 = en.定期巡回随時訪問介護看護サービス種別.随時対応)
            .RadioButton17.Checked = (s7x.サービス種別 = en.定期巡回随時訪問介護看護サービス種別.随時訪問)

            ' At most one of the five service-type radios matches the stored サービス種別; 未定義 leaves
            ' all five unchecked.
            .radioサービス種別_初期加算.Checked = (en.定期巡回随時訪問介護看護サービス種別.初期加算 = s7x.サービス種別)
            .radioサービス種別_通所利用減算.Checked = (en.定期巡回随時訪問介護看護サービス種別.通所利用減算 = s7x.サービス種別)

            If (.RadioButton7.Checked OrElse .RadioButton22.Checked OrElse .RadioButton23.Checked) Then
                '通常スケジュール
                If (.RadioButton6.Checked OrElse .RadioButton16.Checked OrElse .RadioButton17.Checked) OrElse (.radioサービス種別_通所利用減算.Checked) Then
                    '定期巡回 初期加算 通所利用減算
                ElseIf .radioサービス種別_初期加算.Checked Then
                End If
            End If

            ' The care/nursing sub-radios follow the service type and the nursing flag. 定期巡回 gives
            ' 通常サービス or RadioButton1, 随時訪問 gives RadioButton20 or RadioButton21, and 随時対応 sets
            ' none of them.
            .radioサービス種別_通常サービス.Checked = (s7x.サービス種別 = en.定期巡回随時訪問介護看護サービス種別.定期巡回) AndAlso (s7x.有無_看護サービスあり = False)
            .RadioButton1.Checked = (s7x.サービス種別 = en.定期巡回随時訪問介護看護サービス種別.定期巡回) AndAlso (s7x.有無_看護サービスあり = True)
            .RadioButton20.Checked = (s7x.サービス種別 = en.定期巡回随時訪問介護看護サービス種別.随時訪問) AndAlso (s7x.有無_看護サービスあり = False)
            .RadioButton21.Checked = (s7x.サービス種別 = en.定期巡回随時訪問介護看護サービス種別.随時訪問) AndAlso (s7x.有無_看護サービスあり = True)

            ' The stored municipal add-on is one-based and the combo is zero-based, so stored 2
            ' selects index 1. A stored 0 leaves the combo as it was filled.
            If 0 < s7x.市町村独自加算 Then
                .cmb市町村独自加算.SelectedIndex = s7x.市町村独自加算 - 1
            End If

            ' Enabling runs before the add-on checkboxes are set, using the radios chosen above.
            Me.s_setコントロール有効_無効()

            '---------------------------
            '資格者区分
            Dim iIsSeikaku As Boolean
            ' Only fee class '2' turns on the qualification index and the terminal-care handling
            ' below.
            iIsSeikaku = (2 = ToInt(s7x.訪問介護看護費区分, False))

            '加算など
            .chk緊急時訪問加算.Checked = (s7x.有無_緊急時訪問看護 AndAlso s7x.指定済み_緊急時訪問加算_FK_事業所 = s7x.FK_事業所)
            ' Each add-on checkbox is ticked only when the schedule has that add-on and the
            ' month's designated office for it is this row's office.
            .chk特別管理加算.Checked = (1 < ToInt(s7x.特別管理加算区分, False) AndAlso s7x.指定済み_特別管理加算_FK_事業所 = s7x.FK_事業所)

            ' A stored class of 2 selects Ⅰ and 3 selects Ⅱ; in every other case both radios are
            ' cleared and disabled.
            If .chk特別管理加算.Checked AndAlso 2 = ToInt(s7x.指定済み_特別管理加算_区分, False) Then
                .rdo特別管理加算Ⅰ.Checked = True
            ElseIf .chk特別管理加算.Checked AndAlso 3 = ToInt(s7x.指定済み_特別管理加算_区分, False) Then
                .rdo特別管理加算Ⅱ.Checked = True
            Else
                .rdo特別管理加算Ⅰ.Checked = False
                .rdo特別管理加算Ⅱ.Checked = False
                .rdo特別管理加算Ⅰ.Enabled = False
                .rdo特別管理加算Ⅱ.Enabled = .rdo特別管理加算Ⅰ.Enabled
            End If

            ' Discharge-guidance state comes from the month-level record rather than from this
            ' schedule.
            .chk退院時共同指導加算.Checked = 請求_利用者情報._p予定または実績_月単位情報DBデータ._pIs退院時共同指導加算を算定中
            ' Each guidance date shows the month record's date only when that visit has an office;
            ' otherwise the date is Date.MinValue.
            .date退院時共同指導加算1回目_指導日._My日付 = CType(IIf("" <> 請求_利用者情報._p予定または実績_月単位情報DBデータ._p退院時共同指導加算_FK_事業所_1回目, 請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_摘要_指導日_1回目, Date.MinValue), Date)
            .date退院時共同指導加算2回目_指導日._My日付 = CType(IIf("" <> 請求_利用者情報._p予定または実績_月単位情報DBデータ._p退院時共同指導加算_FK_事業所_2回目, 請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_摘要_指導日_2回目, Date.MinValue), Date)
            .chk退院時共同指導加算_1回目.Checked = ("" <> 請求_利用者情報._p予定または実績_月単位情報DBデータ._p退院時共同指導加算_FK_事業所_1回目)
            .chk退院時共同指導加算_2回目.Checked = ("" <> 請求_利用者情報._p予定または実績_月単位情報DBデータ._p退院時共同指導加算_FK_事業所_2回目)

            ' Qualification combo index: 0 when the fee class is not 2, 1 when it is class 2 with
            ' no stored qualification, otherwise the stored value plus 1. Example: stored '2'
            ' gives index 3.
            Dim iセレクト As Integer = 0
            If iIsSeikaku Then
                If "" = s7x.資格者区分 Then
                    iセレクト = 1
                Else
                    iセレクト = ToInt(s7x.資格者区分, False) + 1
                End If
            End If
            .cmb資格者区分.SelectedIndex = iセレクト

            '----------------------------------------
            'ターミナルケア
            Dim bAnnt As Boolean = False
            ' The terminal-care panel is visible only on the 実績管理 tab, and only while the month's
            ' actual record names no terminal-care office.
            If Run.MajorNo = en.タブボタン_番号.実績管理 Then
                bAnnt = ("" = 請求_利用者情報.DB月単位情報_実績.ターミナルケア算定_FK_事業所)
            End If
            .panelターミナルケア.Visible = bAnnt
            ' For fee class 2, a death date found on a nursing row of the same office can tick
            ' terminal care and set the schedule's flag. The next assignment then reflects that
            ' flag.
            If iIsSeikaku Then
                Me.s_setターミナルケア_死亡日()
            End If
            .chkターミナルケア.Checked = (iIsSeikaku AndAlso s7x.有無_ターミナルケア)

            ' For a 通所利用減算 row, the fee class, qualification and municipal add-on are copied from
            ' the matching regular row.
            Me.m減算行のとき親の本体行_スケジュール = s_find減算行のとき登録済み親の本体行()
            s_set減算行のときの親の本体行情報()

            ' The day flags go to the base initialisation. Afterwards the calendar's selection is
            ' copied back into m提供票日付リスト, so both hold the same days.
            Me.初期表示_共通(Me.m提供票日付リスト)
            Array.Copy(.dateカレンダー._My選択日リスト, Me.m提供票日付リスト, .dateカレンダー._My選択日リスト.Length)

            ' Control events are enabled only after all screen values are set. One
            ' InvokeScreen2Data pass then writes them into the schedule and validates them.
            _EnableControlEvent()

            InvokeScreen2Data()

            ' An initial add-on row or a 通所利用減算 row cannot be switched to another kind of row, so
            ' the other kind radios are disabled.
            If .radioサービス種別_初期加算.Checked Then
                .radioサービス種別_通常サービス.Enabled = False
                .radioサービス種別_通所利用減算.Enabled = False
            ElseIf .radioサービス種別_通所利用減算.Checked Then
                .radioサービス種別_通常サービス.Enabled = False
                .radioサービス種別_初期加算.Enabled = False
            End If

            ' For a new prorated row with a start date, the 日割 combos select the period that
            ' contains the start day; the combo index equals the day number. Example: with periods
            ' 1–9 and 10–30 and a start on the 12th, the combos select 10 and 30.
            If mIs新規吹き出し AndAlso s7x.Is日割タイプ AndAlso Not isNullDate(s7x.サービス開始_日時) Then
                Dim 日割期間 As List(Of c請求_月単位情報.c日割_期間) = 請求_利用者情報._p予定または実績_月単位情報DBデータ.f_Make日割期間(s7x.intサービス種類, 請求_利用者情報.保険証情報, 0, 0)
                Dim すうじ As Integer = d日付関係.日付D_Int(s7x.サービス開始_日時)
                For Each k日割 As c請求_月単位情報.c日割_期間 In 日割期間
                    If k日割.開始日付 <= すうじ AndAlso すうじ <= k日割.終了日付 Then
                        .cmb日割_開始日.SelectedIndex = k日割.開始日付
                        .cmb日割_終了日.SelectedIndex = k日割.終了日付
                        Exit For
                    End If
                Next
            End If

            Me.s_set退院時共同指導加算_ツールチップ()

        End With

        m事業所リスト.RefreshJigyosyoList()

        '給付制限の場合、ここで初期値セットする
        If Isサービス提供モード Then
            ' In service-provision mode, the 日割 default is applied last, after the office list has
            ' been refreshed.
            Me.s_set日割期間のデフォルト設定()
        End If
    End Sub

    ''' <summary>
    ''' Copies the screen into the schedule and rebuilds it through クライアントForム_スケジュール再作成と単位数計算, then
    ''' validates. Each failing check writes its message to lblMsg and disables OK. Always returns
    ''' True; callers learn the outcome from lblMsg.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean

        ' Guards against reentry when a handler fires during this pass.
        If Me.IsScreen2Dataの処理中 Then Return True
        ' Events stay disabled until the end of the pass, where _EnableControlEvent turns them
        ' back on.
        Me._DisableControlEvent()

        MyBase.InvokeScreen2Data()

        ' The locals start at 'nothing chosen' values and are filled from the controls. They are
        ' then written to the schedule in one block after the form has been read.
        Dim i日割_開始日 As Integer = 0
        Dim sStartTime As String = ""
        Dim is日割期間行は_減算起点がスケジュールを持っていたときtrueにしておく As Boolean = False
        Dim i日割_終了日 As Integer = 0
        Dim sEndTime As String = ""
        Dim iSele_XX As en.定期巡回随時訪問介護看護サービス種別 = en.定期巡回随時訪問介護看護サービス種別.未定義
        Dim dtDeath As Date = Nothing
        Dim dtStart As Date = Nothing
        Dim iシ市町村独自加算_Index As Integer = 0

        Dim s7x As c月間スケジュール76_定期巡回随時訪問介護看護 = CType(Me.mData.スケジュールデータ, c月間スケジュール76_定期巡回随時訪問介護看護)

        With s7x

            Dim サービスコード As String = ""
            Dim 訪問介護看護費区分_XX As String = ""
            Dim 資格者区分 As String = ""
            Dim Is看護サービスあり As Boolean = False
            Dim 緊急時訪問看護加算 As String = ""
            ' This local holds the special-management class code later written to 特別管理加算区分; it
            ' defaults to '1.なし'.
            Dim サービス名称 As String = "1.なし"
            Dim isチェック変更あり As Boolean
            ' The designated offices start from the schedule's values and change only when the
            ' user has just toggled the matching checkbox.
            Dim 緊急時_事業所 As String = .指定済み_緊急時訪問加算_FK_事業所
            Dim 特別管理_事業所 As String = .指定済み_特別管理加算_FK_事業所
            Dim Isターミナルケア加算算定 As Boolean = False
            Dim ターミナルケア_事業所 As String = .指定済み_ターミナルケア加算_FK_事業所
            Dim sFK_事業所 As String = .FK_事業所
            Dim Is緊急時訪問加算対象 As Boolean = False
            Dim 特別管理加算_賞味機関 As Date = Nothing
            Dim 減算起点のスケジュール日割_開始 As Date = Nothing
            Dim サービス提供強化加算 As Integer = 0

            With Me.クライアントForm
                ' OK is disabled at the start of each pass.
                .btnOK.Enabled = False
                ' The nursing sub-radios are cleared unless fee class 2 (RadioButton22) is chosen.
                If .RadioButton22.Checked Then
                    'Nothing
                Else
                    .RadioButton1.Checked = False '通常スケジュール用訪問介護看護・随時(24時間対応)したら訪問看護
                    .RadioButton21.Checked = False '随時訪問・随時訪問介護看護(24時間対応)
                End If

                ' The 日割 flag and range are taken only when the 日割り radio is on; with 一ヶ月 both
                ' days stay 0.
                If .radio給付単位_１ヶ月.Checked Then
                    is日割期間行は_減算起点がスケジュールを持っていたときtrueにしておく = False
                End If
                If .radio給付単位_日割り.Checked Then
                    is日割期間行は_減算起点がスケジュールを持っていたときtrueにしておく = True
                    i日割_開始日 = .cmb日割_開始日.SelectedIndex
                    i日割_終了日 = .cmb日割_終了日.SelectedIndex
                End If

                '訪問介護看護費区分
                If .RadioButton7.Checked Then
                    訪問介護看護費区分_XX = "1.Ⅰ（１）"
                ElseIf .RadioButton22.Checked Then
                    訪問介護看護費区分_XX = "2.Ⅰ（２）"
                ElseIf .RadioButton23.Checked Then
                    訪問介護看護費区分_XX = "3.Ⅱ"
                End If

                'サービス種別選択（5種）
                If .radioサービス種別_初期加算.Checked Then
                    ' When more than one radio is checked, this order decides: initial add-on,
                    ' then 通所利用減算, then 定期巡回, 随時対応 and 随時訪問.
                    iSele_XX = en.定期巡回随時訪問介護看護サービス種別.初期加算
                ElseIf .radioサービス種別_通所利用減算.Checked Then
                    iSele_XX = en.定期巡回随時訪問介護看護サービス種別.通所利用減算
                ElseIf .RadioButton6.Checked Then
                    iSele_XX = en.定期巡回随時訪問介護看護サービス種別.定期巡回
                ElseIf .RadioButton16.Checked Then
                    iSele_XX = en.定期巡回随時訪問介護看護サービス種別.随時対応
                ElseIf .RadioButton17.Checked Then
                    iSele_XX = en.定期巡回随時訪問介護看護サービス種別.随時訪問
                End If

                ' When a row that was an independent subtraction row or an initial add-on row is
                ' switched to a regular service type, its service name is cleared.
                If iSele_XX = en.定期巡回随時訪問介護看護サービス種別.定期巡回 OrElse iSele_XX = en.定期巡回随時訪問介護看護サービス種別.随時対応 _
                    OrElse iSele_XX = en.定期巡回随時訪問介護看護サービス種別.随時訪問 Then
                    If Me.mData.スケジュールデータ.Is地域密着型_7X_減算独立行 OrElse Me.mData.スケジュールデータ.Is地域密着型_7X_初期加算行 Then
                        Me.mData.スケジュールデータ.サービス名称 = ""
                    End If
                End If

                If .RadioButton1.Checked OrElse .RadioButton21.Checked Then
                    'サービス名称がセットされる基準ラジオボタン】が押下
                    Is看護サービスあり = True
                End If

                '【関連コントロールが存在「⇒加算の有無」】確認かつ【最初にチェックされたときの処理】
                isチェック変更あり = (Me.mCtl_chk緊急時加算 IsNot Nothing)
                ' This claim/release step runs only when Value_Changed has just recorded this
                ' checkbox. Ticking claims the add-on for this office when no office holds it.
                ' Ticking while another office holds it unticks the box. Unticking releases the
                ' add-on if this office held it.
                If isチェック変更あり Then
                    If .chk緊急時訪問加算.Checked() Then
                        If "" = 緊急時_事業所 Then
                            緊急時_事業所 = sFK_事業所
                        ElseIf 緊急時_事業所 <> sFK_事業所 Then
                            .chk緊急時訪問加算.Checked = False '【チェックOFF】んでイベント発行
                        End If
                    Else
                        If 緊急時_事業所 = sFK_事業所 Then
                            緊急時_事業所 = ""
                        End If
                    End If
                End If
                ' The local carries the office key only while the box is ticked and the row has an
                ' office; whether it is empty becomes 有無_緊急時訪問看護.
                If .chk緊急時訪問加算.Checked() And Not ("" = Me.mData.スケジュールデータ.FK_事業所) Then
                    緊急時訪問看護加算 = Me.mData.スケジュールデータ.FK_事業所
                End If

                '【関連コントロールが存在「⇒算定の有無」】確認かつ【最初にチェックされたときの処理】
                isチェック変更あり = (Me.mCtl_chk特別管理加算 IsNot Nothing)
                ' The same claim/release rule applies to special management.
                If isチェック変更あり Then
                    If .chk特別管理加算.Checked() Then
                        If "" = 特別管理_事業所 Then
                            特別管理_事業所 = sFK_事業所
                        ElseIf 特別管理_事業所 <> sFK_事業所 Then
                            .chk特別管理加算.Checked = False '【チェックOFF】んでイベント発行
                        End If
                    Else
                        If 特別管理_事業所 = sFK_事業所 Then
                            特別管理_事業所 = ""
                        End If
                    End If
                End If
                '加算種類
                If .chk特別管理加算.Checked() And Not ("" = Me.mData.スケジュールデータ.FK_事業所) Then
                    ' Ⅰ gives '2.Ⅰ' and Ⅱ gives '3.Ⅱ'; a ticked box with neither radio gives a
                    ' blank class.
                    If .rdo特別管理加算Ⅰ.Checked Then
                        サービス名称 = "2.Ⅰ"
                    ElseIf .rdo特別管理加算Ⅱ.Checked Then
                        サービス名称 = "3.Ⅱ"
                    Else
                        サービス名称 = ""
                    End If
                End If

                '【関連コントロールが存在「⇒算定の有無」】確認かつ【最初にチェックされたときの処理】
                isチェック変更あり = (Me.mCtl_chkターミナル IsNot Nothing)
                ' The same claim/release rule applies to terminal care.
                If isチェック変更あり Then
                    If .chkターミナルケア.Checked() Then
                        If "" = ターミナルケア_事業所 Then
                            ターミナルケア_事業所 = sFK_事業所
                        ElseIf ターミナルケア_事業所 <> sFK_事業所 Then
                            .chkターミナルケア.Checked = False '【チェックOFF】んでイベント発行
                        End If
                    Else
                        If ターミナルケア_事業所 = sFK_事業所 Then
                            ターミナルケア_事業所 = ""
                        End If
                    End If
                End If
                ' Unticking terminal care clears the death date on the form before the date is
                ' read.
                Isターミナルケア加算算定 = .chkターミナルケア.Checked()
                If Isターミナルケア加算算定 Then

                Else
                    .date死亡日._My日付 = Nothing
                End If
                dtDeath = .date死亡日._My日付


                ' A time is taken only when its text parses as a date; otherwise it stays blank.
                If IsDate(.time開始時間.Text) Then
                    sStartTime = Trim(Me.画面_text開始時間.Text)

                End If
                If IsDate(.time終了時間.Text) Then
                    sEndTime = Me.画面_text終了時間.Text
                End If


                ' With no selection the value stays 0. The value stored is the item's internal
                ' key, not its index.
                If .cmb市町村独自加算.SelectedItem IsNot Nothing Then
                    iシ市町村独自加算_Index = ToInt(CType(.cmb市町村独自加算.SelectedItem, cComboData).内部キー, False)
                End If


                ' The qualification is stored as the text of the selected combo item.
                If .cmb資格者区分.SelectedItem IsNot Nothing Then
                    資格者区分 = DirectCast(.cmb資格者区分.SelectedItem, String)
                End If

                ' Fee classes 1 and 3, and class 2 without nursing, carry no nursing add-ons. For
                ' them the emergency office, the special-management class and the qualification
                ' are reset to empty or '1.なし'.
                If 1 = ToInt(訪問介護看護費区分_XX, False) OrElse (2 = ToInt(訪問介護看護費区分_XX, False) AndAlso Not Is看護サービスあり) _
                    OrElse 3 = ToInt(訪問介護看護費区分_XX, False) Then
                    Is緊急時訪問加算対象 = False
                    特別管理加算_賞味機関 = Nothing
                    減算起点のスケジュール日割_開始 = Nothing
                    サービス提供強化加算 = 0
                    緊急時訪問看護加算 = ""
                    サービス名称 = "1.なし"
                    資格者区分 = ""

                Else '★I-2 看護サービスも
                    ' With nursing selected and the parent discharge box unticked, each visit box
                    ' is unticked if this office holds that visit.
                    If .chk退院時共同指導加算.Checked Then
                    Else
                        If s7x.FK_事業所 = s7x.指定済み_退院時共同指導加算_FK_事業所_1回目 Then
                            .chk退院時共同指導加算_1回目.Checked = False
                        End If
                    End If
                    If .chk退院時共同指導加算.Checked Then
                    Else
                        If s7x.FK_事業所 = s7x.指定済み_退院時共同指導加算_FK_事業所_2回目 Then
                            .chk退院時共同指導加算_2回目.Checked = False
                        End If
                    End If

                End If
            End With

            ' A row is prorated only when the 日割り radio was on and the row is not an initial
            ' add-on.
            .Is日割タイプ = (is日割期間行は_減算起点がスケジュールを持っていたときtrueにしておく AndAlso en.定期巡回随時訪問介護看護サービス種別.初期加算 _
                                    <> iSele_XX)
            .日割_サービス開始日付 = i日割_開始日
            .日割_サービス終了日付 = i日割_終了日
            ' The day count is inclusive when a start day is chosen: 10 to 20 gives 11. With a
            ' start of 0 the count is just the end day, so 0 to 0 gives 0.
            .日割_日数 = i日割_終了日 - i日割_開始日
            If 0 < i日割_開始日 Then
                .日割_日数 += 1
            End If

            .訪問介護看護費区分 = 訪問介護看護費区分_XX
            .サービス種別 = iSele_XX
            .有無_看護サービスあり = Is看護サービスあり
            .資格者区分 = 資格者区分

            .市町村独自加算 = iシ市町村独自加算_Index

            ' The special-management class is written both as the row's class and as the
            ' designated class, so the two stay equal after each pass.
            .有無_緊急時訪問看護 = ("" <> 緊急時訪問看護加算)
            .特別管理加算区分 = サービス名称
            .指定済み_緊急時訪問加算_FK_事業所 = 緊急時_事業所
            .指定済み_特別管理加算_FK_事業所 = 特別管理_事業所
            .指定済み_特別管理加算_区分 = サービス名称

            '★★退院時共同指導加算
            If "" <> .FK_事業所 Then

                ' Discharge guidance is handled per visit. Ticking claims the visit for this
                ' service kind and office, unless another kind or office already holds it.
                ' Unticking clears the visit, unless it belongs to another kind or office. New
                ' Date serves as the empty date.
                If Me.クライアントForm.chk退院時共同指導加算_1回目.Checked Then
                    If "" <> .指定済み_退院時共同指導加算_FK_事業所_1回目 _
                        AndAlso (.intサービス種類 <> .指定済み_退院時共同指導加算_サービス種類_1回目 _
                        OrElse .FK_事業所 <> .指定済み_退院時共同指導加算_FK_事業所_1回目) Then

                    Else
                        .指定済み_退院時共同指導加算_サービス種類_1回目 = Me.mData.スケジュールデータ.intサービス種類
                        .指定済み_退院時共同指導加算_FK_事業所_1回目 = .FK_事業所
                        .摘要_指導加算_指導日_1回目 = Me.クライアントForm.date退院時共同指導加算1回目_指導日._My日付
                    End If
                Else
                    If "" <> .指定済み_退院時共同指導加算_FK_事業所_1回目 _
                        AndAlso (.intサービス種類 <> .指定済み_退院時共同指導加算_サービス種類_1回目 _
                        OrElse .FK_事業所 <> .指定済み_退院時共同指導加算_FK_事業所_1回目) Then
                    Else
                        .指定済み_退院時共同指導加算_サービス種類_1回目 = 0
                        .指定済み_退院時共同指導加算_FK_事業所_1回目 = ""
                        .摘要_指導加算_指導日_1回目 = New Date
                    End If
                End If
                If Me.クライアントForm.chk退院時共同指導加算_2回目.Checked Then
                    If "" <> .指定済み_退院時共同指導加算_FK_事業所_2回目 _
                        AndAlso (.intサービス種類 <> .指定済み_退院時共同指導加算_サービス種類_2回目 _
                        OrElse .FK_事業所 <> .指定済み_退院時共同指導加算_FK_事業所_2回目) Then

                    Else
                        .指定済み_退院時共同指導加算_サービス種類_2回目 = Me.mData.スケジュールデータ.intサービス種類
                        .指定済み_退院時共同指導加算_FK_事業所_2回目 = .FK_事業所
                        .摘要_指導加算_指導日_2回目 = Me.クライアントForm.date退院時共同指導加算2回目_指導日._My日付
                    End If
                Else
                    If "" <> .指定済み_退院時共同指導加算_FK_事業所_2回目 _
                        AndAlso (.intサービス種類 <> .指定済み_退院時共同指導加算_サービス種類_2回目 _
                        OrElse .FK_事業所 <> .指定済み_退院時共同指導加算_FK_事業所_2回目) Then
                    Else
                        .指定済み_退院時共同指導加算_サービス種類_2回目 = 0
                        .指定済み_退院時共同指導加算_FK_事業所_2回目 = ""
                        .摘要_指導加算_指導日_2回目 = New Date
                    End If
                End If
            End If

            ' The terminal-care office and flag come from the claim/release step above.
            .指定済み_ターミナルケア加算_FK_事業所 = ターミナルケア_事業所
            .有無_ターミナルケア = Isターミナルケア加算算定

            ' This is the death date read after the possible clearing above.
            .死亡日 = dtDeath

            .サービスコード = サービスコード

            ' Enabling and the parent-row copy run after the write-back, because both read the
            ' schedule's new サービス種別 and 日割 values.
            Me.s_setコントロール有効_無効()

            Me.m減算行のとき親の本体行_スケジュール = s_find減算行のとき登録済み親の本体行()
            s_set減算行のときの親の本体行情報()

            'chk〇〇など 及び データ側の〇〇生成完了 のあと属性 singist関連接続
            Dim ErrorMsg As String = ""
            ' The public-expense check is skipped for initial add-on rows. For other rows, a
            ' failure sets ErrMsg and skips the rebuild.
            If Me.クライアントForm.radioサービス種別_初期加算.Checked Then
                '初期加算 → チェックなし
            Else
                '仕様変更：【利用者が月途中で公費変更はOKだけど、公費負担が月途中から発生して、訪問介護看護費に影響を与えるならチェックする】
                If f_Check公費月途中と月額サービス(請求_利用者情報(), .Is日割タイプ, Me.mData.スケジュールデータ.intサービス種類, "") = True Then
                    'ＯＫ
                Else
                    ErrorMsg = f_Show公費が月途中と月額サービス_メッセージ(請求_利用者情報())
                End If
            End If

            If ErrorMsg <> "" Then
                .ErrMsg = ErrorMsg

                ' On error the schedule is not rebuilt, and s_setエラーステータス blanks the unit count.
                Me.s_setエラーステータス(ErrorMsg)
            Else
                '☆☆☆
                .Is小規模多機能_初期加算の期間_スケジュール = (en.定期巡回随時訪問介護看護サービス種別.初期加算 = iSele_XX)

                ' The rebuild and unit calculation happen only after the public-expense check
                ' passes. s7x and the With target still refer to the object filled above.
                Me.mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()

                ' The date requirements apply only to the company's own offices. A discharge visit
                ' held by this row needs its guidance date, and a visible, ticked terminal-care
                ' box needs a death date.
                If "" <> s7x.FK_事業所 AndAlso mCashManager.mJisyaJoho.Is自社_サービス提供事業所(s7x.intサービス種類, s7x.FK_事業所) Then
                    If Me.クライアントForm.chk退院時共同指導加算.Checked Then

                        If Me.クライアントForm.chk退院時共同指導加算_1回目.Checked _
                            AndAlso .指定済み_退院時共同指導加算_サービス種類_1回目 = s7x.intサービス種類 _
                            AndAlso .指定済み_退院時共同指導加算_FK_事業所_1回目 = s7x.FK_事業所 Then
                            If isNullDate(s7x.摘要_指導加算_指導日_1回目) Then
                                Me.s_setエラーステータス("退院時共同指導加算(１回目)の指導実施年月日を指定してください。")
                            End If
                        End If
                        If Me.クライアントForm.chk退院時共同指導加算_2回目.Checked _
                                AndAlso .指定済み_退院時共同指導加算_サービス種類_2回目 = s7x.intサービス種類 _
                                AndAlso .指定済み_退院時共同指導加算_FK_事業所_2回目 = s7x.FK_事業所 Then
                            If isNullDate(s7x.摘要_指導加算_指導日_2回目) Then
                                Me.s_setエラーステータス("退院時共同指導加算(２回目)の指導実施年月日を指定してください。")
                            End If
                        End If
                    End If
                    If Me.クライアントForm.chkターミナルケア.Visible AndAlso .有無_ターミナルケア Then
                        If isNullDate(s7x.死亡日) Then
                            Me.s_setエラーステータス("ターミナルケア加算の死亡日を指定してください。")
                        End If
                    End If
                End If

                If "" <> s7x.FK_事業所 Then
                    If Me.クライアントForm.radioサービス種別_通所利用減算.Checked OrElse Me.クライアントForm.radioサービス種別_初期加算.Checked Then
                        ' A 通所利用減算 row needs an existing row of the same kind and office with fee
                        ' class 1, 2 or 3. The search uses the plan list, or the actual list on
                        ' the 実績管理 tab.
                        If Me.クライアントForm.radioサービス種別_通所利用減算.Checked Then
                            '定期巡回か随時訪問の お好きな方【１区分】 OR  看護 地域密着 通所介護減算 がもともとの月間リストにあること
                            Dim is訪問系のサービスがあったで As Boolean = False
                            Dim lst As List(Of c月間DB_データ)
                            lst = 請求_利用者情報.DB月間プラン_リスト
                            If Run.MajorNo = en.タブボタン_番号.実績管理 Then
                                lst = 請求_利用者情報.DB月間実績_リスト
                            End If
                            For Each d As c月間DB_データ In lst
                                If Me.mData.スケジュールデータ.intサービス種類 <> d.Intサービス種類 OrElse Not s7x.FK_事業所 = d.FK_サービス事業所 Then
                                    Continue For
                                End If
                                If ToInt(d.対象_76_訪問介護看護_訪問介護看護費区分, False) = 1 OrElse ToInt(d.対象_76_訪問介護看護_訪問介護看護費区分, False) = 2 Then
                                ElseIf ToInt(d.対象_76_訪問介護看護_訪問介護看護費区分, False) = 3 Then
                                Else
                                    Continue For
                                End If
                                is訪問系のサービスがあったで = True
                                Exit For
                            Next
                            If Not is訪問系のサービスがあったで = True Then
                                Me.s_setエラーステータス("「通所利用減算」をスケジュールする前に通常のスケジュールを作成してください。")
                            End If
                        End If

                    Else
                        ' A regular row needs a fee class and a service type. 随時対応 (RadioButton16)
                        ' needs no sub-choice, 定期巡回 needs 通常サービス or RadioButton1, and 随時訪問 needs
                        ' RadioButton20 or RadioButton21.
                        If Me.クライアントForm.RadioButton7.Checked OrElse Me.クライアントForm.RadioButton22.Checked OrElse Me.クライアントForm.RadioButton23.Checked Then
                            If Me.クライアントForm.RadioButton6.Checked OrElse Me.クライアントForm.RadioButton16.Checked OrElse Me.クライアントForm.RadioButton17.Checked Then
                                Dim rb定期_随時_随時訪問 As RadioButton
                                Dim radio訪問介護 As RadioButton
                                Dim radio訪問看護 As RadioButton
                                Dim rb初回起算 As RadioButton
                                rb定期_随時_随時訪問 = Me.クライアントForm.RadioButton6 '定期巡回
                                radio訪問介護 = Me.クライアントForm.radioサービス種別_通常サービス
                                radio訪問看護 = Me.クライアントForm.RadioButton1
                                rb初回起算 = Me.クライアントForm.RadioButton16
                                If rb初回起算.Checked = True Then
                                    'エラーなし
                                Else
                                    If Me.クライアントForm.RadioButton17.Checked Then
                                        '随時訪問の場合
                                        rb定期_随時_随時訪問 = Me.クライアントForm.RadioButton17
                                        radio訪問介護 = Me.クライアントForm.RadioButton20
                                        radio訪問看護 = Me.クライアントForm.RadioButton21
                                    End If
                                    If radio訪問介護.Checked OrElse radio訪問看護.Checked Then
                                    Else
                                        ' The message quotes the label of the chosen service-type
                                        ' radio.
                                        Me.s_setエラーステータス("「" & rb定期_随時_随時訪問.Text & "」の介護サービスか看護サービスを選択して下さい。")
                                    End If
                                End If
                            Else
                                Me.s_setエラーステータス("サービスの種類(定期巡回や随時訪問など)を選択して下さい。")
                            End If
                        Else
                            If Me.クライアントForm.radioサービス種別_通所利用減算.Checked OrElse Me.クライアントForm.radioサービス種別_初期加算.Checked Then
                            Else
                                Me.s_setエラーステータス("訪問介護看護費区分を選択して下さい。")
                            End If
                        End If
                    End If
                End If

                With Me.クライアントForm
                    ' These later checks run only while lblMsg is still empty.
                    If "" = .lblMsg.Text Then
                        If 2 = ToInt(訪問介護看護費区分_XX, False) Then
                            If .cmb資格者区分.Enabled Then
                                ' Fee class 2 with an enabled qualification combo needs a
                                ' non-blank item.
                                If .cmb資格者区分.SelectedItem Is Nothing OrElse "" = DirectCast(.cmb資格者区分.SelectedItem, String) Then
                                    Me.s_setエラーステータス("資格者区分を選択して下さい。")
                                End If
                            End If
                        End If
                    End If
                End With
                With Me.クライアントForm
                    If "" = .lblMsg.Text Then
                        ' Every selected day is checked, and the loop does not stop early, so the
                        ' message names the last selected 要支援 day. Example: if days 3 and 9 are
                        ' both 要支援, day 9 is reported.
                        For i As Integer = 1 To 31
                            If (Me.画面_dateカレンダー._My選択日リスト(i)) Then
                                If (0 < InStr((Me.m要介護度リスト(i)), "要支援")) Then
                                    Me.s_setエラーステータス("「" & CType(i, String) & "日」は、要介護度が介護予防のためスケジュールできません。")
                                End If
                            End If
                        Next
                    End If

                End With
                ' Weekly entry is refused while any monthly kind-76 row of service type 1, 2 or 3
                ' has a 日割 start day.
                With Me.クライアントForm
                    If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                        Dim is月末_訪問介護とオーバーラップがあったで As Boolean = False
                        For Each d As c月間DB_データ In 請求_利用者情報()._p予定または実績_月間DBデータ_リスト
                            If 76 = d.Intサービス種類 Then
                                If Not ToInt(d.対象_7X_小規模多機能_サービス種別, False) = 1 AndAlso Not ToInt(d.対象_7X_小規模多機能_サービス種別, False) = 2 Then
                                    If Not ToInt(d.対象_7X_小規模多機能_サービス種別, False) = 3 Then
                                        Continue For
                                    End If
                                End If
                                If 0 < d.対象_XX_日割開始日 Then
                                    is月末_訪問介護とオーバーラップがあったで = True
                                    Exit For
                                End If
                            End If
                        Next
                        If is月末_訪問介護とオーバーラップがあったで Then
                            Me.s_setエラーステータス("月間が「日割り」のときは、週間をスケジュールできません。")
                        End If
                    End If
                End With

                '見直し
                With Me.クライアントForm
                    If s7x IsNot Nothing Then
                        If .lblMsg.Text = "" Then
                            ' For prorated rows, the first selected day outside the range is
                            ' reported. Example: with range 10–20 and day 5 selected, day 5 is
                            ' reported.
                            If s7x.Is日割タイプ Then
                                For i As Integer = 1 To 31
                                    If s7x.日割_サービス開始日付 <= i AndAlso i <= s7x.日割_サービス終了日付 Then
                                        '範囲内
                                    Else
                                        If (.dateカレンダー._My選択日リスト(i)) Then
                                            Me.s_setエラーステータス("「" & CType(i, String) & "日」は日割期間外なので指定できません。")
                                            Exit For
                                        End If
                                    End If
                                Next
                            End If

                            If .lblMsg.Text = "" Then
                                If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                                Else
                                    Dim eErr As List(Of String)
                                    ' Monthly rows then go through the month-unit 日割 check, with
                                    ' the fee class excluded; its first message is shown.
                                    eErr = 請求_利用者情報._p予定または実績_月単位情報DBデータ.f_Check日割期間_月単位サービス(s7x.intサービス種類, 請求_利用者情報._p予定または実績_月間DBデータ_リスト, 請求_利用者情報.保険証情報, c請求_公費情報.f_Get公費月途中_日付(請求_利用者情報.公費リスト, 請求_利用者情報.請求年月_月初), c請求_月単位情報.enチェックオプション_月単位サービス.定期巡回_訪問介護看護費区分はチェックしない, s7x)
                                    If 0 < eErr.Count Then
                                        Me.s_setエラーステータス(eErr(0))
                                    End If
                                End If
                            End If
                        End If
                    End If
                End With
            End If
        End With

        ' Events come back on at the end of the pass; the early reentry return leaves them as they
        ' were.
        _EnableControlEvent()
        Return True
    End Function

    ''' <summary>
    ''' Shows the error, blanks the unit count and the title, and disables OK; each later call
    ''' overwrites the message.
    ''' </summary>
    Private Sub s_setエラーステータス(ByVal iMsg As String)
        With Me.クライアントForm
            .lblMsg.Text = iMsg
            .lbl単位数.Text = ""
            タイトル_サービスコードと名称 = ""
            .picタイトル.Refresh()
            .btnOK.Enabled = False
        End With
    End Sub

    ''' <summary>
    ''' Called after an office is picked. It reads that office's settings for the billing month,
    ''' settles the emergency and special-management designations for it, then applies defaults from
    ''' existing rows in a fixed order.
    ''' </summary>
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)

        Dim s7x As c月間スケジュール76_定期巡回随時訪問介護看護
        s7x = CType(mData.スケジュールデータ, c月間スケジュール76_定期巡回随時訪問介護看護)
        Dim 月index As Integer
        With s7x
            月index = d日付関係.西暦YM_Int(請求_利用者情報.請求年月_月初)

            ' This key is kept for s_set看護系加算のデフォルト設定, and m施設区分 enables the facility-class check
            ' in カテゴリ別共通リスト_Clicking.
            m選択済み_FK_事業所 = jjV2.PK_サービス事業者
            '施設区分
            m施設区分 = jjV2.f_Get事象優先_事業所体制_施設区分(.intサービス種類, 月index)
            '市町村独自加算
            m市町村独自加算_デフォルト値 = jjV2.f_Get事象優先_事業所体制_地域密着_市町村独自加算(.intサービス種類, 月index)
            '緊急時訪問看護加算
            m緊急時訪問看護加算_デフォルト値 = jjV2.f_Get事象優先_事業所体制_訪問看護_緊急時加算(.intサービス種類, 月index)

            '特別管理体制
            m特別管理体制_デフォルト値 = jjV2.f_Get事象優先_事業所体制_訪問看護_特別管理加算(.intサービス種類, 月index)
            m特別管理加算区分_設定済み値 = .指定済み_特別管理加算_区分

            ' Events stay off while the emergency box is changed below.
            Me._DisableControlEvent()

            ' When the emergency box is ticked and f_Is同一時間帯以外のスケジュールあり reports other rows, the
            ' box is unticked unless this office already holds the add-on. With no such rows, this
            ' office takes it. An unticked box is ticked again when this office already holds the
            ' add-on.
            If Me.クライアントForm.chk緊急時訪問加算.Checked Then
                If c吹き出し_月間_13_訪問看護.f_Is同一時間帯以外のスケジュールあり(データ_週間or月間,
                                    mData.スケジュールデータ,
                                    請求_利用者情報.DB週間プラン_リスト,
                                    請求_利用者情報._p予定または実績_月間DBデータ_リスト,
                                    画面_dateカレンダー._My選択日リスト) Then

                    If jjV2.PK_サービス事業者 <> .指定済み_緊急時訪問加算_FK_事業所 Then
                        Me.クライアントForm.chk緊急時訪問加算.Checked = False
                    End If
                Else
                    .指定済み_緊急時訪問加算_FK_事業所 = jjV2.PK_サービス事業者
                End If
            Else
                If jjV2.PK_サービス事業者 = .指定済み_緊急時訪問加算_FK_事業所 Then
                    Me.クライアントForm.chk緊急時訪問加算.Checked = True
                End If
            End If


            ' The same rule applies to special management; unticking also clears both class
            ' radios.
            If Me.クライアントForm.chk特別管理加算.Checked Then
                If c吹き出し_月間_13_訪問看護.f_Is同一時間帯以外のスケジュールあり(データ_週間or月間,
                                    mData.スケジュールデータ,
                                    請求_利用者情報.DB週間プラン_リスト,
                                    請求_利用者情報._p予定または実績_月間DBデータ_リスト,
                                    画面_dateカレンダー._My選択日リスト) Then

                    If jjV2.PK_サービス事業者 <> .指定済み_特別管理加算_FK_事業所 Then
                        Me.クライアントForm.chk特別管理加算.Checked = False
                        Me.クライアントForm.rdo特別管理加算Ⅰ.Checked = False
                        Me.クライアントForm.rdo特別管理加算Ⅱ.Checked = False
                    End If
                Else
                    .指定済み_特別管理加算_FK_事業所 = jjV2.PK_サービス事業者
                End If
            Else
                If jjV2.PK_サービス事業者 = .指定済み_特別管理加算_FK_事業所 Then
                    Me.クライアントForm.chk特別管理加算.Checked = True
                End If
            End If
            'ターミナルケア
            If 2 > ToInt(jjV2.f_Get事象優先_事業所体制_訪問看護_ターミナルケア体制(.intサービス種類, 月index), False) Then
                ' The box and the death date are cleared for an office whose terminal-care setting
                ' is below 2.
                Me.クライアントForm.chkターミナルケア.Checked = False
                Me.クライアントForm.date死亡日._My日付 = Nothing
            End If
            ' An office whose emergency setting is not 2 unticks the emergency box.
            If (2 <> ToInt(m緊急時訪問看護加算_デフォルト値, False)) Then
                Me.クライアントForm.chk緊急時訪問加算.Checked = False
            End If
            ' The designation follows the box. If the box is ticked and the add-on is free or
            ' already this office's, this office takes it; otherwise a designation held by this
            ' office is released.
            If Me.クライアントForm.chk緊急時訪問加算.Checked _
                AndAlso ("" = .指定済み_緊急時訪問加算_FK_事業所 OrElse jjV2.PK_サービス事業者 = .指定済み_緊急時訪問加算_FK_事業所) Then
                .指定済み_緊急時訪問加算_FK_事業所 = jjV2.PK_サービス事業者
            Else
                If jjV2.PK_サービス事業者 = .指定済み_緊急時訪問加算_FK_事業所 Then
                    .指定済み_緊急時訪問加算_FK_事業所 = ""
                End If
            End If
            ' Events are re-enabled before the special-management steps, unlike the emergency
            ' steps above.
            Me._EnableControlEvent()
            If (2 > ToInt(m特別管理体制_デフォルト値, False)) Then
                Me.クライアントForm.chk特別管理加算.Checked = False
            End If
            ' Releasing special management also clears the stored class.
            If Me.クライアントForm.chk特別管理加算.Checked _
                AndAlso ("" = .指定済み_特別管理加算_FK_事業所 OrElse jjV2.PK_サービス事業者 = .指定済み_特別管理加算_FK_事業所) Then
                .指定済み_特別管理加算_FK_事業所 = jjV2.PK_サービス事業者
            Else
                If jjV2.PK_サービス事業者 = .指定済み_特別管理加算_FK_事業所 Then
                    .指定済み_特別管理加算_FK_事業所 = ""
                    .指定済み_特別管理加算_区分 = ""
                End If
            End If

            ' The default steps run in this order: nursing add-ons from the office's first nursing
            ' row, fee class from existing rows, the 日割 period (monthly only), other add-ons,
            ' discharge guidance, then control enabling.
            s_set看護系加算のデフォルト設定()

            Me.s_set既存のスケジュールから訪問介護看護費区分のデフォルト設定(jjV2.PK_サービス事業者)

            If データ_週間or月間 = en.吹き出し_週間or月間.月間 Then
                Me.s_set日割期間のデフォルト設定()
            End If

            Me.s_set既存のスケジュールから加算などのデフォルト設定()

            Me.s_set退院時共同指導加算_デフォルト値()

            Me.s_setコントロール有効_無効()

            Me.s_set日割期間のツールチップ()
        End With
    End Sub

    ''' <summary>
    ''' Handler for the two 給付単位 radios. It acts only on the radio that became checked, not on the
    ''' one that was cleared, so one switch triggers one pass.
    ''' </summary>
    Private Sub クライアントForm_RadioButton_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim rdo As RadioButton = DirectCast(sender, RadioButton)
        If Not rdo.Checked Then Return

        If Me.IsScreen2Dataの処理中 Then Return

        Me.InvokeScreen2Data()
        m事業所リスト.RefreshJigyosyoList()
    End Sub

    ''' <summary>
    ''' Handler for most controls. It applies the screen side effects of the change, records which
    ''' add-on box changed, and runs InvokeScreen2Data. Then it refreshes the calendar and the
    ''' office list as needed.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Me.IsScreen2Dataの処理中 Then Return
        ' The markers are cleared first, so only the sender recorded below counts in the coming
        ' pass.
        mCtl_chk緊急時加算 = Nothing
        mCtl_chk特別管理加算 = Nothing
        mCtl_chk退院時共同 = Nothing
        mCtl_chkターミナル = Nothing

        With Me.クライアントForm

            ' With fee class 1 or 3, the care sub-radio is forced: 定期巡回 selects 通常サービス and 随時訪問
            ' selects RadioButton20.
            If Me.クライアントForm.RadioButton7.Checked OrElse Me.クライアントForm.RadioButton23.Checked Then
                Me._DisableControlEvent()
                If .RadioButton6.Checked Then
                    .radioサービス種別_通常サービス.Checked = True
                ElseIf .RadioButton17.Checked Then
                    .RadioButton20.Checked = True
                End If
                Me._EnableControlEvent()
            End If

            ' When a fee-class radio becomes checked, the user is warned if the existing rows
            ' share a different class.
            If sender.Equals(.RadioButton7) AndAlso .RadioButton7.Checked _
                OrElse sender.Equals(.RadioButton22) AndAlso .RadioButton22.Checked _
                OrElse sender.Equals(.RadioButton23) AndAlso .RadioButton23.Checked Then

                s_warning訪問介護看護費区分メッセージ()
            End If

            ' Choosing a nursing sub-radio with no qualification selected sets the qualification
            ' combo to index 1.
            If sender.Equals(.RadioButton1) AndAlso .RadioButton1.Checked _
                OrElse sender.Equals(.RadioButton21) AndAlso .RadioButton21.Checked Then

                If .cmb資格者区分.SelectedIndex <= 0 Then
                    Me._DisableControlEvent()
                    .cmb資格者区分.SelectedIndex = 1
                    Me._EnableControlEvent()
                End If
            End If

            If TypeOf (sender) Is CheckBox Then
                Dim chk As CheckBox = DirectCast(sender, CheckBox)

                Dim s7x As c月間スケジュール76_定期巡回随時訪問介護看護
                s7x = CType(mData.スケジュールデータ, c月間スケジュール76_定期巡回随時訪問介護看護)

                Dim 緊急時訪問事業所 As String = 請求_利用者情報._p予定または実績_月単位情報DBデータ._p緊急時訪問看護加算_FK_事業所(s7x.intサービス種類)
                ' Another office already holding emergency visits this month refuses the tick with
                ' a message. Setting Checked to False raises CheckedChanged again into this
                ' handler, which then processes the unticked state.
                If chk.Equals(Me.クライアントForm.chk緊急時訪問加算) _
                    AndAlso Me.クライアントForm.chk緊急時訪問加算.Checked _
                            AndAlso 緊急時訪問事業所 <> "" _
                            AndAlso 緊急時訪問事業所 <> s7x.FK_事業所 Then
                    Dim 事業所 As cCashJigyosyo = CType(mCashManager.Get_サービス事業所情報_PK_Key(緊急時訪問事業所), cCashJigyosyo)
                    MsgBox("緊急時訪問加算は、同一月内で１ヵ所しか指定できません。" _
                    + vbCr + "(指定済み事業所【" + 事業所.GetKobetuMeisyo(ToInt(s7x.サービス種類, False)) + "】)")
                    Me.クライアントForm.chk緊急時訪問加算.Checked = False
                    Return
                End If

                ' Ticking against an office whose emergency setting does not start with '2' only
                ' warns; the tick stays.
                If chk.Equals(Me.クライアントForm.chk緊急時訪問加算) AndAlso Me.クライアントForm.chk緊急時訪問加算.Checked _
                    AndAlso "2" <> Mid(m緊急時訪問看護加算_デフォルト値, 1, 1) Then
                    If "" <> mData.スケジュールデータ.FK_事業所 Then
                        ShowMsg("事業所情報の「緊急時訪問看護加算(" & m緊急時訪問看護加算_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                    End If
                End If
                If chk.Equals(Me.クライアントForm.chk緊急時訪問加算) Then
                    'チェックボックスが変更されたとき
                    mCtl_chk緊急時加算 = chk
                End If

                Dim 特別管理加算事業所 As String = 請求_利用者情報._p予定または実績_月単位情報DBデータ._p特別管理加算_FK_事業所(s7x.intサービス種類)
                If chk.Equals(Me.クライアントForm.chk特別管理加算) Then
                    If Me.クライアントForm.chk特別管理加算.Checked Then
                        ' Special management held by another office this month is refused in the
                        ' same way.
                        If 特別管理加算事業所 <> "" _
                            AndAlso 特別管理加算事業所 <> s7x.FK_事業所 Then
                            '同一月内の実績入力画面で、同一事業所でも選択できないケースがあるのは、加算単位で指定事業所が異なるためです。(特事業所内の時間帯が異なっても特別管理加算を２回請求できません。)
                            Dim 事業所 As cCashJigyosyo = CType(mCashManager.Get_サービス事業所情報_PK_Key(特別管理加算事業所), cCashJigyosyo)
                            MsgBox("特別管理加算は、同一月内で１ヵ所しか指定できません。" _
                            + vbCr + "(指定済み事業所【" + 事業所.GetKobetuMeisyo(ToInt(s7x.サービス種類, False)) + "】)")
                            Me.クライアントForm.chk特別管理加算.Checked = False
                            Return
                        Else
                            ' When the office setting is 1, the tick is allowed with a warning; in
                            ' either case both class radios are enabled.
                            If 1 = ToInt(m特別管理体制_デフォルト値, False) Then
                                If "" <> mData.スケジュールデータ.FK_事業所 Then
                                    ShowMsg("事業所情報の「特別管理体制(" & m特別管理体制_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                                End If
                                Me.クライアントForm.rdo特別管理加算Ⅰ.Enabled = True
                                Me.クライアントForm.rdo特別管理加算Ⅱ.Enabled = True
                            Else
                                Me.クライアントForm.rdo特別管理加算Ⅰ.Enabled = True
                                Me.クライアントForm.rdo特別管理加算Ⅱ.Enabled = True
                                ' If this office already held special management, the remembered
                                ' class reselects Ⅰ for 2 or Ⅱ for 3.
                                If s7x.指定済み_特別管理加算_FK_事業所 <> "" _
                                    AndAlso s7x.指定済み_特別管理加算_FK_事業所 = s7x.FK_事業所 Then
                                    If 2 = ToInt(m特別管理加算区分_設定済み値, False) Then
                                        Me.クライアントForm.rdo特別管理加算Ⅰ.Checked = True
                                    ElseIf 3 = ToInt(m特別管理加算区分_設定済み値, False) Then
                                        Me.クライアントForm.rdo特別管理加算Ⅱ.Checked = True
                                    End If
                                End If
                            End If
                        End If
                    Else
                        ' Unticking clears and disables both class radios.
                        Me.クライアントForm.rdo特別管理加算Ⅰ.Checked = False
                        Me.クライアントForm.rdo特別管理加算Ⅰ.Enabled = False
                        Me.クライアントForm.rdo特別管理加算Ⅱ.Checked = False
                        Me.クライアントForm.rdo特別管理加算Ⅱ.Enabled = False
                    End If
                End If
                If chk.Equals(Me.クライアントForm.chk特別管理加算) Then
                    'チェックボックスが変更されたとき
                    mCtl_chk特別管理加算 = chk
                End If


                If chk.Equals(Me.クライアントForm.chk退院時共同指導加算) AndAlso Me.クライアントForm.chk退院時共同指導加算.Checked Then
                End If
                If chk.Equals(Me.クライアントForm.chk退院時共同指導加算) Then
                    'チェックボックスが変更されたとき
                    mCtl_chk退院時共同 = chk
                End If

                Dim sターミナル指定済みの事業所ID As String
                sターミナル指定済みの事業所ID = 請求_利用者情報._p予定または実績_月単位情報DBデータ._pターミナルケア加算_FK_事業所(s7x.intサービス種類)
                ' Terminal care held by another office is refused in the same way.
                If chk.Equals(Me.クライアントForm.chkターミナルケア) AndAlso Me.クライアントForm.chkターミナルケア.Checked AndAlso sターミナル指定済みの事業所ID <> "" AndAlso sターミナル指定済みの事業所ID <> s7x.FK_事業所 Then
                    Dim 事業所 As cCashJigyosyo = CType(mCashManager.Get_サービス事業所情報_PK_Key(sターミナル指定済みの事業所ID), cCashJigyosyo)
                    MsgBox("ターミナルケア加算は、１ヵ所しか指定できません。" _
                    + vbCr + "(指定済み事業所【" + 事業所.GetKobetuMeisyo(ToInt(s7x.サービス種類, False)) + "】)")
                    Me.クライアントForm.chkターミナルケア.Checked = False
                    Return
                End If
                If chk.Equals(Me.クライアントForm.chkターミナルケア) Then
                    'チェックボックスが変更されたとき
                    mCtl_chkターミナル = chk
                End If

            End If
            If (TypeOf (sender) Is RadioButton) Then
                ' Changing the Ⅰ/Ⅱ radio also counts as a special-management change, so the coming
                ' pass rewrites the designation.
                If CType(sender, RadioButton).Equals(.rdo特別管理加算Ⅰ) OrElse CType(sender, RadioButton).Equals(.rdo特別管理加算Ⅱ) Then
                    mCtl_chk特別管理加算 = CType(sender, RadioButton)
                End If
            End If

            ' Warns when an add-on (index 1 or above) is chosen while the office default is 1 or less.
            ' For example, default "1" with index 1 warns.
            If sender.Equals(.cmb市町村独自加算) AndAlso 0 < .cmb市町村独自加算.SelectedIndex AndAlso 1 >= ToInt(m市町村独自加算_デフォルト値, False) Then
                If "" <> mData.スケジュールデータ.FK_事業所 Then
                    ShowMsg("事業所情報の「市町村独自加算(" & m市町村独自加算_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                End If
            End If

            ' Picking a fee class while no 日割 range is chosen applies the default 日割 period.
            If sender.Equals(.RadioButton7) AndAlso .RadioButton7.Checked _
            OrElse sender.Equals(.RadioButton22) AndAlso .RadioButton22.Checked _
            OrElse sender.Equals(.RadioButton23) AndAlso .RadioButton23.Checked Then
                If .cmb日割_開始日.SelectedIndex <= 0 AndAlso .cmb日割_終了日.SelectedIndex <= 0 Then

                    s_set日割期間のデフォルト設定()

                End If

            End If

        End With

        ' A radio being unchecked skips the pass; its partner's checked event runs the pass
        ' instead.
        If (TypeOf (sender) Is RadioButton) AndAlso Not TryCast(sender, RadioButton).Checked Then
        Else
            InvokeScreen2Data()
        End If

        ' The markers are cleared after the pass, so a later pass started elsewhere keeps the
        ' designations.
        mCtl_chk緊急時加算 = Nothing
        mCtl_chk特別管理加算 = Nothing
        mCtl_chk退院時共同 = Nothing
        mCtl_chkターミナル = Nothing

        ' Changes to the billing unit or the 日割 days refresh the calendar's day arrays.
        If sender.Equals(Me.クライアントForm.radio給付単位_１ヶ月) OrElse sender.Equals(Me.クライアントForm.radio給付単位_日割り) _
        OrElse sender.Equals(Me.クライアントForm.cmb日割_開始日) OrElse sender.Equals(Me.クライアントForm.cmb日割_終了日) Then
            mIsカレンダーClick = True
            Me.s_renewカレンダー選択日()
        Else
            mIsカレンダーClick = False
        End If

        ' Date edits do not refresh the office list.
        If sender.Equals(Me.クライアントForm.date退院時共同指導加算1回目_指導日) OrElse sender.Equals(Me.クライアントForm.date死亡日) OrElse sender.Equals(Me.クライアントForm.date退院時共同指導加算2回目_指導日) Then
            Return
        End If
        m事業所リスト.RefreshJigyosyoList()

    End Sub

    ''' <summary>
    ''' Routes the two 給付単位 radios to the radio handler and the other inputs to
    ''' クライアントForム_Value_Changed. The discharge checkbox also gets a hover handler and the insurance
    ''' button a click handler.
    ''' </summary>
    Private Sub AddHandler_Sub()

        AddHandler クライアントForm.radio給付単位_１ヶ月.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
        AddHandler クライアントForm.radio給付単位_日割り.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
        AddHandler クライアントForm.RadioButton7.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.RadioButton22.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.RadioButton23.CheckedChanged, AddressOf クライアントForm_Value_Changed

        AddHandler クライアントForm.time開始時間.TextChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.time終了時間.TextChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.cmb日割_開始日.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.cmb日割_終了日.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.CheckBox1.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.cmb市町村独自加算.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed

        AddHandler クライアントForm.RadioButton6.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.RadioButton16.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.RadioButton17.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.radioサービス種別_通常サービス.CheckedChanged, AddressOf クライアントForm_Value_Changed

        AddHandler クライアントForm.RadioButton1.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.RadioButton20.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.RadioButton21.CheckedChanged, AddressOf クライアントForm_Value_Changed

        AddHandler クライアントForm.radioサービス種別_通所利用減算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.radioサービス種別_初期加算.CheckedChanged, AddressOf クライアントForm_Value_Changed

        AddHandler クライアントForm.cmb資格者区分.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk緊急時訪問加算.CheckedChanged, AddressOf クライアントForm_Value_Changed

        AddHandler クライアントForm.chk特別管理加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.rdo特別管理加算Ⅰ.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.rdo特別管理加算Ⅱ.CheckedChanged, AddressOf クライアントForm_Value_Changed

        AddHandler クライアントForm.chkターミナルケア.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.date死亡日._MyTextChanged, AddressOf クライアントForm_Value_Changed

        AddHandler クライアントForm.chk退院時共同指導加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk退院時共同指導加算_1回目.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk退院時共同指導加算_2回目.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.date退院時共同指導加算1回目_指導日._MyTextChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.date退院時共同指導加算2回目_指導日._MyTextChanged, AddressOf クライアントForm_Value_Changed

        AddHandler クライアントForm.chk退院時共同指導加算.MouseMove, AddressOf chk退院時共同指導加算_MouseMove
        AddHandler クライアントForm.btn介護保険情報.Click, AddressOf クライアントForm_btn介護保険情報Click

    End Sub

    ''' <summary>
    ''' Time edits run the base handler first, then one pass unless a pass is already running.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)

        If Me.IsScreen2Dataの処理中 Then Return

        Me.InvokeScreen2Data()
    End Sub

    ''' <summary>
    ''' Rebuilds the calendar's day arrays. It copies the current selection into m提供票日付リスト and
    ''' computes a per-day array b. It pushes b, the billing month and the selection to the calendar
    ''' when anything differs.
    ''' </summary>
    Private Sub s_renewカレンダー選択日()

        If Not mIsカレンダーClick Then Return

        Array.Copy(クライアントForm.dateカレンダー._My選択日リスト, Me.m提供票日付リスト, クライアントForm.dateカレンダー._My選択日リスト.Length)

        With CType(mData.スケジュールデータ, c月間スケジュール76_定期巡回随時訪問介護看護)
            Dim s As c請求_月単位情報 = 請求_利用者情報._p予定または実績_月単位情報DBデータ

            '提供可能日配列を作成
            Dim b() As Boolean
            ReDim b(31)
            Dim i開始日 As Integer
            Dim i終了日 As Integer
            ' For prorated rows, days outside the 日割 range keep their selection state. Days inside
            ' the range are True unless the day is 要支援, in which case they keep their selection. A
            ' start of 0 makes the range the whole month. Example: for range 10–20 in a 30-day
            ' month, days 10–20 are True unless 要支援, and days 1–9 and 21–30 copy the selection.
            If .Is日割タイプ Then
                i開始日 = .日割_サービス開始日付
                i終了日 = d日付関係.日付D_Int(請求_利用者情報.請求年月_月末)
                If 0 < .日割_サービス開始日付 Then
                    i開始日 = .日割_サービス開始日付
                    i終了日 = .日割_サービス終了日付
                End If
                For iDay As Integer = 1 To d日付関係.日付D_Int(請求_利用者情報.請求年月_月末)
                    If iDay < i開始日 OrElse i終了日 < iDay Then
                        b(iDay) = クライアントForm.dateカレンダー._My選択日リスト(iDay)
                    ElseIf 請求_利用者情報.保険証情報 Is Nothing OrElse 0 >= InStr(請求_利用者情報.保険証情報.要介護リスト(iDay), "要支援") _
                    Then
                        b(iDay) = True
                    Else
                        b(iDay) = クライアントForm.dateカレンダー._My選択日リスト(iDay)
                    End If
                Next
            Else
                ' Non-prorated rows get True for every day of the month; the slots past month end
                ' stay False.
                For iDay As Integer = 1 To d日付関係.日付D_Int(請求_利用者情報.請求年月_月末)
                    b(iDay) = True
                Next
            End If

            ' Pushes once, at the first day where the calendar's array is missing or differs from
            ' b, or where the selection differs from m提供票日付リスト. If all days agree, nothing is
            ' reassigned.
            For i As Integer = 1 To 31
                '判定、無効日付リスト
                If ((クライアントForm.dateカレンダー._My無効日付リスト Is Nothing) _
                    OrElse (クライアントForm.dateカレンダー._My無効日付リスト(i) <> b(i))) Then
                ElseIf ((クライアントForm.dateカレンダー._My選択日リスト IsNot Nothing) _
                        AndAlso (クライアントForm.dateカレンダー._My選択日リスト(i) = Me.m提供票日付リスト(i))) Then
                    Continue For
                End If
                クライアントForm.dateカレンダー._My無効日付リスト = b
                クライアントForm.dateカレンダー._Myデフォルト年月 = 請求_利用者情報.請求年月_月初
                クライアントForm.dateカレンダー._My選択日リスト = Me.m提供票日付リスト
                Exit For
            Next

        End With

    End Sub

    ''' <summary>
    ''' On a calendar click, the new selection is copied before the base handler runs, then one pass
    ''' follows. The flag is on only for the duration of this handler.
    ''' </summary>
    Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)

        Me.mIsカレンダーClick = True
        Array.Copy(dayList, Me.m提供票日付リスト, dayList.Length)
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)

        If Not Me.IsScreen2Dataの処理中 Then
            Me.InvokeScreen2Data()
        End If
        Me.mIsカレンダーClick = False
    End Sub

    ''' <summary>
    ''' Monthly popup only: ticks each discharge visit that the schedule holds for a service kind
    ''' and office, and ticks the parent box when either visit is ticked; events are off meanwhile.
    ''' The tooltip is refreshed in both modes.
    ''' </summary>
    Private Sub s_set退院時共同指導加算_デフォルト値()
        Dim s7x As c月間スケジュール76_定期巡回随時訪問介護看護 = CType(mData.スケジュールデータ, c月間スケジュール76_定期巡回随時訪問介護看護)
        With Me.クライアントForm

            If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
            Else
                Me._DisableControlEvent()
                If (0 < s7x.指定済み_退院時共同指導加算_サービス種類_1回目 AndAlso "" <> s7x.指定済み_退院時共同指導加算_FK_事業所_1回目) Then
                    .chk退院時共同指導加算_1回目.Checked = True
                    .date退院時共同指導加算1回目_指導日._My日付 = s7x.摘要_指導加算_指導日_1回目
                End If
                If (0 < s7x.指定済み_退院時共同指導加算_サービス種類_2回目 AndAlso "" <> s7x.指定済み_退院時共同指導加算_FK_事業所_2回目) Then
                    .chk退院時共同指導加算_2回目.Checked = True
                    .date退院時共同指導加算2回目_指導日._My日付 = s7x.摘要_指導加算_指導日_2回目
                End If
                If .chk退院時共同指導加算_1回目.Checked OrElse .chk退院時共同指導加算_2回目.Checked Then
                    .chk退院時共同指導加算.Checked = True
                End If
                Me._EnableControlEvent()

            End If
            s_set退院時共同指導加算_ツールチップ()
        End With
    End Sub

    ''' <summary>
    ''' Builds the discharge tooltip with one line per visit: '- 指定なし -', or the own/other mark, the
    ''' office name and the service kind name.
    ''' </summary>
    Private Sub s_set退院時共同指導加算_ツールチップ()
        Dim s7x As c月間スケジュール76_定期巡回随時訪問介護看護 = CType(mData.スケジュールデータ, c月間スケジュール76_定期巡回随時訪問介護看護)
        With Me.クライアントForm
            Dim s_tipメッセージ As String = ""

            Dim isid As Integer = s7x.指定済み_退院時共同指導加算_サービス種類_1回目
            Dim sid As String = s7x.指定済み_退院時共同指導加算_FK_事業所_1回目
            s_tipメッセージ += "《１回目》"
            If "" = sid Then
                s_tipメッセージ += "- 指定なし -"
            Else
                ' A visit counts as own when its office equals the own office listed for that
                ' service kind.
                s_tipメッセージ += CStr(IIf(mCashManager.認証適用後のサービス種類別自社FK_事業所List(isid) = sid, "●自社●", "○他社○"))
                s_tipメッセージ += " " + mCashManager.Get_サービス事業所情報_PK_Key(sid).GetKobetuMeisyo(isid)
                s_tipメッセージ += " 【" + c請求_基本.Getサービス種類名称(isid, en.Getサービス種類名称_オプション.番号つき) + "】"
            End If
            s_tipメッセージ += vbCrLf

            isid = s7x.指定済み_退院時共同指導加算_サービス種類_2回目
            sid = s7x.指定済み_退院時共同指導加算_FK_事業所_2回目
            s_tipメッセージ += "《２回目》"
            If "" = sid Then
                s_tipメッセージ += "- 指定なし -"
            Else
                s_tipメッセージ += CStr(IIf(mCashManager.認証適用後のサービス種類別自社FK_事業所List(isid) = sid, "●自社●", "○他社○"))
                s_tipメッセージ += " " + mCashManager.Get_サービス事業所情報_PK_Key(sid).GetKobetuMeisyo(isid)
                s_tipメッセージ += " 【" + c請求_基本.Getサービス種類名称(isid, en.Getサービス種類名称_オプション.番号つき) + "】"
            End If
            .ToolTip1.SetToolTip(.chk退院時共同指導加算, s_tipメッセージ)

        End With
    End Sub

    ''' <summary>
    ''' コントロール有効_無効()
    ''' </summary>
    ''' <remarks>呼び出し元： 初期表示_月状態を反映(), 
    ''' </remarks>
    Private Sub s_setコントロール有効_無効()

        ' Recomputes which controls are enabled or visible from the current radios and the
        ' schedule. It is called from 初期表示処理, from each InvokeScreen2Data pass and after office
        ' selection.
        Dim s7x As c月間スケジュール76_定期巡回随時訪問介護看護 = CType(Me.mData.スケジュールデータ, c月間スケジュール76_定期巡回随時訪問介護看護)
        Dim isキャンセル As Boolean
        Dim is退院時_1回目はすでに別の場所で算定済み As Boolean
        Dim is退院時_2回目はすでに別の場所で算定済み As Boolean
        Dim is初期加算 As Boolean
        Dim is通所利用減算 As Boolean
        Dim isキャンセル2 As Boolean
        Dim sラジオ As RadioButton()
        Dim iラジオ As RadioButton
        With Me.クライアントForm

            ' With an office chosen, its facility class limits the fee classes: 1 allows all
            ' three, 2 allows only RadioButton23, and any other value disables their container.
            If "" <> s7x.FK_事業所 Then
                If 1 = ToInt(事業所情報デフォルト値_施設区分, False) Then
                    .RadioButton7.Enabled = True
                    .RadioButton22.Enabled = True
                    .RadioButton23.Enabled = True
                ElseIf 2 = ToInt(事業所情報デフォルト値_施設区分, False) Then
                    .RadioButton7.Enabled = False
                    .RadioButton22.Enabled = False
                    .RadioButton23.Enabled = True
                Else
                    .RadioButton7.Parent.Enabled = False
                End If
            End If
            ' GroupBox3 follows RadioButton22 here and is set again further down.
            If .RadioButton22.Enabled AndAlso .RadioButton22.Checked Then
                .GroupBox3.Enabled = True
            Else
                .GroupBox3.Enabled = False
            End If

            .RadioButton1.Enabled = .RadioButton22.Checked
            .RadioButton21.Enabled = .RadioButton22.Checked

            ' Initial add-on and 通所利用減算 rows have no service times, so the time controls are
            ' hidden and disabled.
            is初期加算 = .radioサービス種別_初期加算.Checked
            is通所利用減算 = .radioサービス種別_通所利用減算.Checked
            .lbl提供期間.Visible = Not (is初期加算 OrElse is通所利用減算)
            .time開始時間.Visible = Not (is初期加算 OrElse is通所利用減算)
            .time終了時間.Visible = Not (is初期加算 OrElse is通所利用減算)
            .lblFrom.Visible = Not (is初期加算 OrElse is通所利用減算)
            .lblDuration.Visible = Not (is初期加算 OrElse is通所利用減算)
            .time開始時間.Enabled = Not (is初期加算 OrElse is通所利用減算)
            .time終了時間.Enabled = Not (is初期加算 OrElse is通所利用減算)


            isキャンセル2 = False
            isキャンセル2 = .RadioButton22.Checked

            ' The care/nursing sub-radios follow their service type. The 随時対応 and 随時訪問 radios are
            ' available only on the 実績管理 tab, and the initial add-on only in the monthly popup.
            .radioサービス種別_通常サービス.Enabled = .RadioButton6.Checked
            .RadioButton1.Enabled = (isキャンセル2 AndAlso .RadioButton6.Checked)
            .RadioButton16.Enabled = Not Me.mIsサービス種別のロック AndAlso (Run.MajorNo = en.タブボタン_番号.実績管理)
            .RadioButton17.Enabled = Not Me.mIsサービス種別のロック AndAlso (Run.MajorNo = en.タブボタン_番号.実績管理)
            .RadioButton20.Enabled = Not Me.mIsサービス種別のロック AndAlso (Run.MajorNo = en.タブボタン_番号.実績管理) AndAlso .RadioButton17.Checked
            .RadioButton21.Enabled = Not Me.mIsサービス種別のロック AndAlso (Run.MajorNo = en.タブボタン_番号.実績管理) AndAlso (isキャンセル2) AndAlso .RadioButton17.Checked
            .radioサービス種別_初期加算.Enabled = Not Me.mIsサービス種別のロック AndAlso (データ_週間or月間 = en.吹き出し_週間or月間.月間)


            is退院時_1回目はすでに別の場所で算定済み = False
            is退院時_2回目はすでに別の場所で算定済み = False
            ' Each discharge flag is True when the row has an office and the month record holds
            ' that visit either for no one or for this row's kind and office. Only then can the
            ' visit box and its date be edited.
            If "" = 請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_FK_事業所_1回目 _
                OrElse (s7x.intサービス種類 = 請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_サービス種類_1回目 _
                AndAlso s7x.FK_事業所 = 請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_FK_事業所_1回目) Then

                If "" <> s7x.FK_事業所 Then
                    is退院時_1回目はすでに別の場所で算定済み = True
                End If
            End If
            If "" = 請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_FK_事業所_2回目 _
                OrElse (s7x.intサービス種類 = 請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_サービス種類_2回目 _
                AndAlso s7x.FK_事業所 = 請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_FK_事業所_2回目) Then

                If "" <> s7x.FK_事業所 Then
                    is退院時_2回目はすでに別の場所で算定済み = True
                End If
            End If


            '退院時共同指導加算
            .chk退院時共同指導加算.Enabled = (データ_週間or月間 = en.吹き出し_週間or月間.月間)
            ' The discharge controls are usable only in the monthly popup.
            .Label16.Enabled = (データ_週間or月間 = en.吹き出し_週間or月間.月間)
            .date退院時共同指導加算1回目_指導日.Parent.Enabled = (データ_週間or月間 = en.吹き出し_週間or月間.月間)
            .chk退院時共同指導加算_1回目.Enabled = (.chk退院時共同指導加算.Checked AndAlso is退院時_1回目はすでに別の場所で算定済み)
            .chk退院時共同指導加算_2回目.Enabled = (.chk退院時共同指導加算.Checked AndAlso is退院時_2回目はすでに別の場所で算定済み)
            .date退院時共同指導加算1回目_指導日.Enabled = (.chk退院時共同指導加算.Checked AndAlso .chk退院時共同指導加算_1回目.Checked AndAlso is退院時_1回目はすでに別の場所で算定済み)
            .date退院時共同指導加算2回目_指導日.Enabled = (.chk退院時共同指導加算.Checked AndAlso .chk退院時共同指導加算_2回目.Checked AndAlso is退院時_2回目はすでに別の場所で算定済み)


            .cmb資格者区分.Enabled = .RadioButton22.Enabled

            ' isキャンセル starts True. It turns False for an initial add-on row, or for a 通所利用減算 row
            ' that has a parent regular row. False disables the fee, add-on and billing-unit
            ' areas.
            isキャンセル = True '本体行.is減算行_減算元とキャンセル

            '==================================================
            'Xサービスを行う場合要チェック 初期加算、通所利用減算
            If .radioサービス種別_通所利用減算.Checked Then
                Me.m減算行のとき親の本体行_スケジュール = s_find減算行のとき登録済み親の本体行()
                If Me.m減算行のとき親の本体行_スケジュール IsNot Nothing Then
                    isキャンセル = False
                End If
            ElseIf .radioサービス種別_初期加算.Checked Then
                isキャンセル = False
            End If

            s_set減算行のときの親の本体行情報()

            .GroupBox1.Enabled = isキャンセル
            ' GroupBox3 is enabled only for a nursing sub-radio (RadioButton1 under 定期巡回 or
            ' RadioButton21 under 随時訪問), and only while isキャンセル is True.
            .GroupBox3.Enabled = (isキャンセル AndAlso If(
                (.RadioButton6.Checked AndAlso .RadioButton1.Checked) _
                OrElse (.RadioButton17.Checked AndAlso .RadioButton21.Checked), True, False))
            .rdo特別管理加算Ⅰ.Enabled = .chk特別管理加算.Checked
            .rdo特別管理加算Ⅱ.Enabled = .chk特別管理加算.Checked
            .Label13.Enabled = isキャンセル
            .Panel16.Enabled = isキャンセル
            .Panel8.Enabled = isキャンセル
            ' The billing-unit radios can be changed only in a new monthly popup.
            .radio給付単位_日割り.Enabled = (Me.mIs新規吹き出し AndAlso データ_週間or月間 <> en.吹き出し_週間or月間.週間 AndAlso isキャンセル)
            .radio給付単位_１ヶ月.Enabled = (Me.mIs新規吹き出し AndAlso データ_週間or月間 <> en.吹き出し_週間or月間.週間 AndAlso isキャンセル)

            ' The death date is editable only while terminal care is ticked and its panel is
            ' shown.
            If .panelターミナルケア.Visible Then .date死亡日.Enabled = .chkターミナルケア.Checked

            '-------------------------------------------
            '日割期間 カレンダークリック系ラジオボタンの無効「チェックON系発生時に実行」
            mIsカレンダーClick = True
            ' Forces a calendar refresh, whatever triggered this call.
            s_renewカレンダー選択日()
            mIsカレンダーClick = False

            ' For an existing row, the kind of row is fixed. The subtraction and initial add-on
            ' radios are off, and the 随時 radios are off outside 実績管理. A row that is an initial
            ' add-on or a subtraction locks all seven service radios.
            If Me.mIs新規吹き出し Then
                '何もしない
            Else
                .radioサービス種別_通所利用減算.Enabled = False
                .radioサービス種別_初期加算.Enabled = False

                If Run.MajorNo = en.タブボタン_番号.実績管理 Then
                Else
                    .RadioButton16.Enabled = False '随時対応
                    .RadioButton17.Enabled = False '随時訪問
                    .RadioButton20.Enabled = False
                    .RadioButton21.Enabled = False
                End If

                sラジオ = {.RadioButton6, .radioサービス種別_通常サービス, .RadioButton1, .RadioButton16, .RadioButton17, .RadioButton20, .RadioButton21}
                If .radioサービス種別_通所利用減算.Checked OrElse .radioサービス種別_初期加算.Checked Then
                    For Each iラジオ In sラジオ
                        iラジオ.Enabled = False
                    Next
                End If
            End If

        End With

    End Sub

    ''' <summary>
    ''' Finds the regular row that a 通所利用減算 row belongs to. It takes the first row in the plan list
    ''' (the actual list on 実績管理) with the same service kind and office, a service type of 定期巡回,
    ''' 随時訪問 or 随時対応, and the same 日割 state. It returns Nothing otherwise, or when this row is not a
    ''' subtraction row or has no office.
    ''' </summary>
    Private Function s_find減算行のとき登録済み親の本体行() As c月間DB_データ
        With CType(mData.スケジュールデータ, c月間スケジュール76_定期巡回随時訪問介護看護)
            If .サービス種別 = en.定期巡回随時訪問介護看護サービス種別.通所利用減算 AndAlso "" <> .FK_事業所 Then
                Dim lst As List(Of c月間DB_データ)
                lst = 請求_利用者情報.DB月間プラン_リスト
                If Run.MajorNo = en.タブボタン_番号.実績管理 Then
                    lst = 請求_利用者情報.DB月間実績_リスト
                End If
                For Each d As c月間DB_データ In lst
                    If .intサービス種類 = d.Intサービス種類 AndAlso .FK_事業所 = d.FK_サービス事業所 Then
                        Dim eサービス種別 As en.定期巡回随時訪問介護看護サービス種別
                        eサービス種別 = CType(ToInt(d.対象_7X_小規模多機能_サービス種別, False), en.定期巡回随時訪問介護看護サービス種別)
                        If (eサービス種別 <> en.定期巡回随時訪問介護看護サービス種別.定期巡回 AndAlso eサービス種別 <> en.定期巡回随時訪問介護看護サービス種別.随時訪問 AndAlso eサービス種別 <> en.定期巡回随時訪問介護看護サービス種別.随時対応) Then
                            Continue For
                        End If
                        ' When both rows are prorated, the ranges must match exactly; for example,
                        ' 10–20 matches only 10–20. Otherwise both must be non-prorated, and a row
                        ' whose code name contains 日割 counts as prorated.
                        If .Is日割タイプ AndAlso 0 < InStr(d.サービスコード名称, "日割") Then
                            If (.日割_サービス開始日付 = d.対象_XX_日割開始日 AndAlso .日割_サービス終了日付 = d.対象_XX_日割終了日) Then
                                'OK
                            Else
                                Continue For
                            End If
                        Else
                            If .Is日割タイプ OrElse 0 < InStr(d.サービスコード名称, "日割") Then
                                Continue For
                            End If
                        End If
                        Return d
                    End If
                Next
            End If
            Return Nothing
        End With

    End Function

    ''' <summary>
    ''' For a 通所利用減算 row with a parent, copies the parent's fee class, qualification and municipal
    ''' add-on onto the schedule and the screen. In any other state it returns without change.
    ''' </summary>
    Private Sub s_set減算行のときの親の本体行情報()
        Dim s7x As c月間スケジュール76_定期巡回随時訪問介護看護
        With Me.クライアントForm

            m減算行のとき親の本体行_スケジュール = s_find減算行のとき登録済み親の本体行()

            If .radioサービス種別_通所利用減算.Checked Then
                If Me.m減算行のとき親の本体行_スケジュール Is Nothing Then Return
            Else
                Return
            End If

            s7x = CType(Me.mData.スケジュールデータ, c月間スケジュール76_定期巡回随時訪問介護看護)
            s7x.訪問介護看護費区分 = Me.m減算行のとき親の本体行_スケジュール.対象_76_訪問介護看護_訪問介護看護費区分

            .RadioButton7.Checked = (1 = ToInt(s7x.訪問介護看護費区分, False))
            .RadioButton22.Checked = (2 = ToInt(s7x.訪問介護看護費区分, False))
            .RadioButton23.Checked = (3 = ToInt(s7x.訪問介護看護費区分, False))

            ' The qualification index is the stored value plus 1, or 0 when blank. The municipal
            ' index is the value minus 1 and is left alone when the value is 0.
            .cmb資格者区分.SelectedIndex = CInt(IIf("" <> Me.m減算行のとき親の本体行_スケジュール.対象_76_訪問介護看護_資格者区分, ToInt(Me.m減算行のとき親の本体行_スケジュール.対象_76_訪問介護看護_資格者区分, False) + 1, 0))
            If 0 < Me.m減算行のとき親の本体行_スケジュール.対象_7X_小規模多機能_市町村独自加算 Then
                .cmb市町村独自加算.SelectedIndex = Me.m減算行のとき親の本体行_スケジュール.対象_7X_小規模多機能_市町村独自加算 - 1
            End If

        End With
    End Sub

    ''' <summary>
    ''' Presets the fee class from the month's existing rows of the given office. When no single
    ''' class is found, an office of facility class 2 gets RadioButton23. Events are off, so the
    ''' radios start no pass.
    ''' </summary>
    Private Sub s_set既存のスケジュールから訪問介護看護費区分のデフォルト設定(ByVal iFK_事業所 As String)
        Dim s訪問区分 As String

        Dim otherDB As Object = f_find訪問介護看護費区分_最初に見つかった区分(iFK_事業所)
        s訪問区分 = ""
        If otherDB IsNot Nothing Then
            If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                s訪問区分 = CType(otherDB, c週間DB_データ).対象_76_訪問介護看護_訪問介護看護費区分
            Else
                s訪問区分 = CType(otherDB, c月間DB_データ).対象_76_訪問介護看護_訪問介護看護費区分
            End If
        End If

        _DisableControlEvent()

        If "" <> s訪問区分 Then
            With Me.クライアントForm
                .RadioButton7.Checked = (1 = ToInt(s訪問区分, False))
                .RadioButton22.Checked = (2 = ToInt(s訪問区分, False))
                .RadioButton23.Checked = (3 = ToInt(s訪問区分, False))
            End With
        ElseIf 2 = ToInt(Me.m施設区分, False) Then
            Me.クライアントForm.RadioButton23.Checked = True '"3.Ⅱ<連携型>"
        End If
        _EnableControlEvent()
    End Sub

    ''' <summary>
    ''' Scans the weekly list (weekly popup) or the plan/actual list for rows of this service kind
    ''' and office, skipping service types 4 and 5. With isFK_事業所のみ一致するだけ, the first such row is
    ''' returned. Otherwise only rows with fee class 1 or more count. With is最後のスケジュールまで確認する False,
    ''' the first of them is returned; otherwise all must share one class, or Nothing is returned.
    ''' Example: classes 2 and 2 give the first row; 2 and 3 give Nothing.
    ''' </summary>
    Private Function f_find訪問介護看護費区分_最初に見つかった区分(ByVal iFK_事業所 As String, Optional ByVal isFK_事業所のみ一致するだけ As Boolean = False, Optional ByVal is最後のスケジュールまで確認する As Boolean = True) As Object

        Dim othersDB As Object = Nothing

        '最初に見つかった調べたの
        If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
            For Each d As c週間DB_データ In 請求_利用者情報.DB週間プラン_リスト
                If mData.スケジュールデータ.intサービス種類 = d.Intサービス種類 AndAlso d.FK_サービス事業所 = iFK_事業所 Then
                    If ToInt(d.対象_7X_小規模多機能_サービス種別, False) = 4 OrElse ToInt(d.対象_7X_小規模多機能_サービス種別, False) = 5 Then Continue For

                    If isFK_事業所のみ一致するだけ Then
                        'チェック項目が看護と通所だけのとき一旦引っかかったらそれでおわり。
                        othersDB = d
                        Exit For
                    End If
                    If 1 <= ToInt(d.対象_76_訪問介護看護_訪問介護看護費区分, False) Then
                        If othersDB Is Nothing Then
                            othersDB = d

                            If is最後のスケジュールまで確認する = False Then
                                Exit For
                            End If
                        Else
                            '異なる場合は「すでに他の訪問介護系スケジュールと実施事業所が異なるため、選択不能としなければならない」になるため。
                            If CType(othersDB, c週間DB_データ).対象_76_訪問介護看護_訪問介護看護費区分 <> d.対象_76_訪問介護看護_訪問介護看護費区分 Then
                                othersDB = Nothing
                                Exit For
                            End If
                        End If
                    End If
                End If
            Next
        Else
            Dim li月単位_lst As List(Of c月間DB_データ)
            li月単位_lst = 請求_利用者情報.DB月間プラン_リスト
            If Run.MajorNo = en.タブボタン_番号.実績管理 Then
                li月単位_lst = 請求_利用者情報.DB月間実績_リスト
            End If

            For Each d As c月間DB_データ In li月単位_lst
                If mData.スケジュールデータ.intサービス種類 = d.Intサービス種類 AndAlso d.FK_サービス事業所 = iFK_事業所 Then
                    If ToInt(d.対象_7X_小規模多機能_サービス種別, False) = 4 OrElse ToInt(d.対象_7X_小規模多機能_サービス種別, False) = 5 Then Continue For
                    If isFK_事業所のみ一致するだけ Then
                        'チェック項目が看護と通所だけのとき一旦引っかかったらそれでおわり。
                        othersDB = d
                        Exit For
                    End If
                    ' Monthly rows must match the prorated state of the current schedule, and
                    ' prorated rows must match its exact range.
                    Dim is日割行 As Boolean = (0 < InStr(d.対象_サービスコード名称, "日割"))
                    Dim is日割タイプ As Boolean = mData.スケジュールデータ.Is日割タイプ
                    If (is日割行 = is日割タイプ) Then
                        If is日割タイプ Then
                            If (d.対象_XX_日割開始日 = mData.スケジュールデータ.日割_サービス開始日付) _
                                AndAlso (d.対象_XX_日割終了日 = mData.スケジュールデータ.日割_サービス終了日付) Then
                            Else
                                Continue For
                            End If
                        End If
                    Else
                        Continue For
                    End If
                    If 1 <= ToInt(d.対象_76_訪問介護看護_訪問介護看護費区分, False) Then
                        If othersDB Is Nothing Then
                            othersDB = d

                            If is最後のスケジュールまで確認する = False Then
                                Exit For
                            End If
                        Else
                            '異なる場合は「すでに他の訪問介護系スケジュールと実施事業所が異なるため、選択不能としなければならない」ことになるため。
                            If CType(othersDB, c月間DB_データ).対象_76_訪問介護看護_訪問介護看護費区分 <> d.対象_76_訪問介護看護_訪問介護看護費区分 Then
                                othersDB = Nothing
                                Exit For
                            End If
                        End If
                    End If
                End If
            Next
        End If

        Return othersDB
    End Function

    ''' <summary>
    ''' Warns when the selected fee class differs from the class shared by the existing rows of this
    ''' office. No shared class, or no selection, means no warning.
    ''' </summary>
    Private Sub s_warning訪問介護看護費区分メッセージ()

        Dim s7x As c月間スケジュール76_定期巡回随時訪問介護看護
        s7x = CType(mData.スケジュールデータ, c月間スケジュール76_定期巡回随時訪問介護看護)
        If s7x Is Nothing Then Return

        Dim otherDB As Object = f_find訪問介護看護費区分_最初に見つかった区分(s7x.FK_事業所)
        Dim s訪問区分 As String = "" '最初に見つかったデフォルト
        If otherDB IsNot Nothing Then
            If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                s訪問区分 = CType(otherDB, c週間DB_データ).対象_76_訪問介護看護_訪問介護看護費区分
            Else
                s訪問区分 = CType(otherDB, c月間DB_データ).対象_76_訪問介護看護_訪問介護看護費区分
            End If
        End If
        If "" = s訪問区分 Then Return


        '現在選択されている項目
        Dim s_状態 As String = ""
        With Me.クライアントForm
            If .RadioButton7.Checked Then
                s_状態 = "1." & .RadioButton7.Text
            ElseIf .RadioButton22.Checked Then
                s_状態 = "2." & .RadioButton22.Text
            ElseIf .RadioButton23.Checked Then
                s_状態 = "3." & .RadioButton23.Text
            End If
            If "" = s_状態 Then Return
            ' The message tells the user that the choice applies to all rows of the month, or of
            ' the 日割 period when 日割り is chosen.
            If ToInt(s訪問区分, False) <> ToInt(s_状態, False) Then
                Dim sMsg As String = ""
                sMsg = "対象月の"
                If .radio給付単位_日割り.Checked Then
                    sMsg = "日割期間に含まれる"
                End If
                MsgBox(sMsg + "全てのスケジュールに対し「" & Mid(s_状態, 3) & "」をセットします。")
            End If
        End With

    End Sub

    ''' <summary>
    ''' 加算など、既存のスケジュールからデフォルト設定
    ''' </summary>
    ''' <remarks>同一の場合は、一番最初にみつかったもの</remarks>
    Private Sub s_set既存のスケジュールから加算などのデフォルト設定()

        ' Copies add-on defaults from the first row with this office and service kind, skipping
        ' service types 4 and 5. Without such a row, only the municipal combo is set, to the
        ' office default minus 1 and not below 0.
        Dim s7x As c月間スケジュール76_定期巡回随時訪問介護看護
        s7x = CType(mData.スケジュールデータ, c月間スケジュール76_定期巡回随時訪問介護看護)
        If s7x Is Nothing Then Return

        Dim otherDB As Object = f_find訪問介護看護費区分_最初に見つかった区分(s7x.FK_事業所, True, False)
        Me._DisableControlEvent()
        ' IsScreen2Dataの処理中 is raised here as well as events being off, so the control changes
        ' below start no pass.
        Me.IsScreen2Dataの処理中 = True

        If otherDB Is Nothing Then
            With Me.クライアントForm
                .cmb市町村独自加算.SelectedIndex = Math.Max(0, ToInt(Me.m市町村独自加算_デフォルト値, False) - 1)
            End With
        Else
            If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                Dim sy7X As c週間DB_データ = CType(otherDB, c週間DB_データ)
                With Me.クライアントForm
                    ' Codes: 1 or less means none, and 2, 3 and 4 mean Ⅰ, Ⅱ and Ⅲ. The 中山間 boxes
                    ' are ticked for code 2, and the municipal combo takes the stored value minus
                    ' 1.
                    Me.画面_サービス提供強化加算_なし.Checked = (1 >= ToInt(sy7X.対象_XX_サービス提供体制強化加算, False))
                    Me.画面_サービス提供強化加算_Ⅰ.Checked = (2 = ToInt(sy7X.対象_XX_サービス提供体制強化加算, False))
                    Me.画面_サービス提供強化加算_Ⅱ.Checked = (3 = ToInt(sy7X.対象_XX_サービス提供体制強化加算, False))
                    Me.画面_サービス提供強化加算_Ⅲ.Checked = (4 = ToInt(sy7X.対象_XX_サービス提供体制強化加算, False))

                    Me.画面_介護職員処遇改善加算_なし.Checked = (1 >= ToInt(sy7X.対象_XX_介護職員処遇改善加算, False))
                    Me.画面_介護職員処遇改善加算_Ⅰ.Checked = (2 = ToInt(sy7X.対象_XX_介護職員処遇改善加算, False))
                    Me.画面_介護職員処遇改善加算_Ⅱ.Checked = (3 = ToInt(sy7X.対象_XX_介護職員処遇改善加算, False))
                    Me.画面_介護職員処遇改善加算_Ⅲ.Checked = (4 = ToInt(sy7X.対象_XX_介護職員処遇改善加算, False))

                    Me.画面_中山間地域事業所.Checked = (2 = ToInt(sy7X.対象_XX_中山間地域事業所加算, False))
                    Me.画面_中山間地域利用者.Checked = (2 = ToInt(sy7X.対象_XX_中山間地域利用者加算, False))

                    .cmb市町村独自加算.SelectedIndex = sy7X.対象_7X_小規模多機能_市町村独自加算 - 1
                End With
            Else
                Dim sy7X As c月間DB_データ = CType(otherDB, c月間DB_データ)
                With Me.クライアントForm
                    Me.画面_サービス提供強化加算_なし.Checked = (1 >= ToInt(sy7X.対象_XX_サービス提供体制強化加算, False))
                    Me.画面_サービス提供強化加算_Ⅰ.Checked = (2 = ToInt(sy7X.対象_XX_サービス提供体制強化加算, False))
                    Me.画面_サービス提供強化加算_Ⅱ.Checked = (3 = ToInt(sy7X.対象_XX_サービス提供体制強化加算, False))
                    Me.画面_サービス提供強化加算_Ⅲ.Checked = (4 = ToInt(sy7X.対象_XX_サービス提供体制強化加算, False))

                    Me.画面_介護職員処遇改善加算_なし.Checked = (1 >= ToInt(sy7X.対象_XX_介護職員処遇改善加算, False))
                    Me.画面_介護職員処遇改善加算_Ⅰ.Checked = (2 = ToInt(sy7X.対象_XX_介護職員処遇改善加算, False))
                    Me.画面_介護職員処遇改善加算_Ⅱ.Checked = (3 = ToInt(sy7X.対象_XX_介護職員処遇改善加算, False))
                    Me.画面_介護職員処遇改善加算_Ⅲ.Checked = (4 = ToInt(sy7X.対象_XX_介護職員処遇改善加算, False))

                    Me.画面_中山間地域事業所.Checked = (2 = ToInt(sy7X.対象_XX_中山間地域事業所加算, False))
                    Me.画面_中山間地域利用者.Checked = (2 = ToInt(sy7X.対象_XX_中山間地域利用者加算, False))
                    .cmb市町村独自加算.SelectedIndex = sy7X.対象_7X_小規模多機能_市町村独自加算 - 1
                End With
            End If

        End If

        Me._EnableControlEvent()

    End Sub

    ''' <summary>
    ''' For a new popup with an office, presets the 日割 period and, if missing, the fee class. It
    ''' uses the month's rows of the same service kind, skipping initial add-on and independent
    ''' subtraction rows.
    ''' </summary>
    Private Sub s_set日割期間のデフォルト設定()

        '考慮すべき条件　日割期間までのデフォルト設定をしたいとき

        '■週間のときは、つくらない
        '■独立行からではない。
        '■日割期間の指定が日割期間をまたいでいるとき は月間について 日割りで先に作成された独立行から日割期間を算出し、
        '    そのスケジュールと異なる期間ならば、そのスケジュールがカレンダーで指定されているスケジュールならば
        '    指定している情報を採用する。

        If Not Me.mIs新規吹き出し Then Exit Sub

        ' Skipped while a pass is running.
        If Me.IsScreen2Dataの処理中 Then
            Exit Sub
        End If

        Dim s事業所 As String
        Dim s_式別 As String = ""
        With Me.mData.スケジュールデータ
            s事業所 = .FK_事業所

            '他 自社関わらず、指定されている式別
            With Me.クライアントForm
                ' The fee class currently chosen, whatever the office; blank when none is chosen.
                If .RadioButton7.Checked Then
                    s_式別 = "1.Ⅰ（１）"
                ElseIf .RadioButton22.Checked Then
                    s_式別 = "2.Ⅰ（２）"
                ElseIf .RadioButton23.Checked Then
                    s_式別 = "3.Ⅱ"
                Else
                    '選択されてない
                End If
            End With

            If "" = s事業所 Then
                Exit Sub
            End If

        End With

        Dim lst As List(Of c月間DB_データ) = 請求_利用者情報._p予定または実績_月間DBデータ_リスト

        'すでに登録されているスケジュールを探す
        Dim i最初の日 As Integer = 0
        ' i最初の日 and i最後の日 hold the 日割 range of an existing row of this office. is不一致 records
        ' conflicting ranges or rows of another office.
        Dim i最後の日 As Integer = 0
        Dim is不一致 As Boolean = False
        ' The current combo choices, raised to 0 when nothing is selected (-1).
        Dim iデフォルト_開始日 As Integer = Math.Max(0, Me.クライアントForm.cmb日割_開始日.SelectedIndex)
        Dim iデフォルト_終了日 As Integer = Math.Max(0, Me.クライアントForm.cmb日割_終了日.SelectedIndex)

        ' Candidate periods for the month, computed around the current choice.
        Dim lst日割り期間 As List(Of c請求_月単位情報.c日割_期間) = 請求_利用者情報._p予定または実績_月単位情報DBデータ.f_Make日割期間(Me.mData.スケジュールデータ.intサービス種類, 請求_利用者情報.保険証情報, iデフォルト_開始日, iデフォルト_終了日)

        For Each d As c月間DB_データ In lst
            With d
                If Me.mData.スケジュールデータ.intサービス種類 = .Intサービス種類 Then
                    If .Is地域密着型_7X_初期加算行 OrElse .Is地域密着型_7X_減算独立行 Then
                        Continue For
                    End If

                    If s事業所 = .FK_サービス事業所 Then
                        ' Start days of 0 and 99 are passed over in this loop.
                        If 0 = (.対象_XX_日割開始日) _
                        OrElse 99 = (.対象_XX_日割開始日) Then
                            'OK
                        Else
                            ' A second row with a different start marks a conflict. Otherwise the
                            ' row's range is taken if the schedule has no start date, or if its
                            ' start day lies in the range. With a known start day, the first such
                            ' range ends the scan.
                            If 0 < i最初の日 AndAlso i最初の日 <> .対象_XX_日割開始日 Then
                                is不一致 = True
                            Else
                                '該当のスケジュールが決定してないとき
                                ' または すでに決定している期間と異なるとき
                                If isNullDate(Me.mData.スケジュールデータ.サービス開始_日時) _
                                OrElse .対象_XX_日割開始日 <= d日付関係.日付D_Int(Me.mData.スケジュールデータ.サービス開始_日時) _
                                AndAlso d日付関係.日付D_Int(Me.mData.スケジュールデータ.サービス開始_日時) <= .対象_XX_日割終了日 Then
                                    i最初の日 = .対象_XX_日割開始日
                                    i最後の日 = .対象_XX_日割終了日
                                    If isNullDate(Me.mData.スケジュールデータ.サービス開始_日時) Then
                                        'なにもしない
                                    Else
                                        'すでにサービス開始日時が確定済みなシチュエーションの場合
                                        is不一致 = False
                                        Exit For
                                    End If
                                End If
                            End If
                        End If
                    Else
                        ' Any row of another office marks a conflict.
                        If (s事業所 <> .FK_サービス事業所) Then
                            is不一致 = True
                        End If
                    End If
                End If
            End With
        Next

        '同じサービス事業所「自社」で発生する可能性がある。
        For Each d As c月間DB_データ In lst
            With d
                If Me.mData.スケジュールデータ.intサービス種類 = .Intサービス種類 Then
                    If .Is地域密着型_7X_初期加算行 OrElse .Is地域密着型_7X_減算独立行 Then
                        Continue For
                    End If

                    If s事業所 = .FK_サービス事業所 Then
                        ' Second pass: a row of this office with start day 0 or 99 supplies the
                        ' fee class when none is chosen, and that ends the method.
                        If 0 = (.対象_XX_日割開始日) OrElse 99 = (.対象_XX_日割開始日) Then
                            '実行中スケジュールが日割り期間ならば特に処理しない
                            '実行中スケジュールをおさえる

                            If "" = s_式別 Then
                                If 1 = ToInt(.対象_76_訪問介護看護_訪問介護看護費区分, False) Then
                                    Me.クライアントForm.RadioButton7.Checked = True
                                ElseIf 2 = ToInt(.対象_76_訪問介護看護_訪問介護看護費区分, False) Then
                                    Me.クライアントForm.RadioButton22.Checked = True
                                ElseIf 3 = ToInt(.対象_76_訪問介護看護_訪問介護看護費区分, False) Then
                                    Me.クライアントForm.RadioButton23.Checked = True
                                End If
                                Return
                            End If
                        Else

                            ' For a prorated row, this applies when no start day is chosen or the
                            ' chosen start differs from the found range. With no fee class, or
                            ' with a conflict, 日割り is turned on and s_select日割期間 picks the period.
                            ' With a fee class equal to the row's, the same happens. Either case
                            ' ends the method.
                            If 0 >= Me.クライアントForm.cmb日割_開始日.SelectedIndex _
                            OrElse Me.クライアントForm.cmb日割_開始日.SelectedIndex <> i最初の日 Then
                                If "" = s_式別 OrElse is不一致 Then
                                    '先発スケジュールが確定してないor不一致
                                    '［ 他 自社かかわらず、指定された日割期間をセット］
                                    Me._DisableControlEvent()

                                    Me.クライアントForm.radio給付単位_日割り.Checked = True

                                    Me.s_select日割期間(lst日割り期間, i最初の日, i最後の日, Me.クライアントForm.cmb日割_開始日, Me.クライアントForm.cmb日割_終了日)
                                    ' With no fee class chosen, the first same-kind row starting
                                    ' inside the picked period supplies one. Example: with period
                                    ' 10–20, a row starting on the 15th supplies its class.
                                    If "" = s_式別 AndAlso 1 <= Me.クライアントForm.cmb日割_開始日.SelectedIndex Then

                                        For Each o As c月間DB_データ In lst
                                            If mData.スケジュールデータ.intサービス種類 <> o.Intサービス種類 OrElse
                                                o.Is地域密着型_7X_初期加算行 Then Continue For

                                            '先発スケジュールと同じ事業所を持つスケジュールは選択不能とする
                                            Dim t開始 As Date = d日付関係.西暦YMD_Date日指定(請求_利用者情報.請求年月_月初, Me.クライアントForm.cmb日割_開始日.SelectedIndex)
                                            Dim t終了 As Date = d日付関係.西暦YMD_Date日指定(請求_利用者情報.請求年月_月初, Me.クライアントForm.cmb日割_終了日.SelectedIndex)
                                            ' The period end is taken as 23:59:58 on the last day,
                                            ' so rows starting that day count.
                                            t終了 = CDate(d日付関係.西暦YMD(t終了) & " 23:59:58")
                                            If t開始 <= o.サービス開始日時 AndAlso o.サービス開始日時 <= t終了 Then
                                                If 1 = ToInt(o.対象_76_訪問介護看護_訪問介護看護費区分, False) Then
                                                    Me.クライアントForm.RadioButton7.Checked = True
                                                ElseIf 2 = ToInt(o.対象_76_訪問介護看護_訪問介護看護費区分, False) Then
                                                    Me.クライアントForm.RadioButton22.Checked = True
                                                ElseIf 3 = ToInt(o.対象_76_訪問介護看護_訪問介護看護費区分, False) Then
                                                    Me.クライアントForm.RadioButton23.Checked = True
                                                End If
                                                Exit For
                                            End If
                                        Next
                                    End If
                                    Me._EnableControlEvent()
                                    Return
                                Else
                                    If ToInt(s_式別, False) = ToInt(.対象_76_訪問介護看護_訪問介護看護費区分, False) Then
                                        Me._DisableControlEvent()

                                        Me.クライアントForm.radio給付単位_日割り.Checked = True

                                        Me.s_select日割期間(lst日割り期間, i最初の日, i最後の日, Me.クライアントForm.cmb日割_開始日, Me.クライアントForm.cmb日割_終了日)
                                        Me._EnableControlEvent()
                                        Return
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End With
        Next

        ' A conflict left after both passes still opens the period choice.
        If is不一致 Then

            Me.s_select日割期間(lst日割り期間, i最初の日, i最後の日, Me.クライアントForm.cmb日割_開始日, Me.クライアントForm.cmb日割_終了日)

        End If
    End Sub

    ''' <summary>
    ''' Chooses the 日割 range for the two combos when 日割り is on. Blocked days are days with another
    ''' office's row, days inside any row's range, and days with a blank or 要支援 care level. Each run
    ''' of free days becomes a candidate, alongside this office's existing ranges. Zero or one
    ''' candidate sets the combos directly; several open a dialog.
    ''' </summary>
    Private Sub s_select日割期間(ByVal i月単位情報の日割期間リスト As List(Of c請求_月単位情報.c日割_期間),
                                  ByVal デフォルト_開始日 As Integer,
                                  ByVal デフォルト_終了日 As Integer,
                                  ByVal cmb開始日 As ComboBox, ByVal cmb終了日 As ComboBox)

        If Me.クライアントForm.radio給付単位_日割り.Checked() Then
            '日割り有効
        Else
            Return
        End If

        Dim s日割り結果 As String = ""
        Dim nenntei As Integer 'デフォルト値

        Dim lst As New List(Of c請求_月単位情報.c日割_期間)
        Dim array() As Boolean
        ' Indexed by day, sized to the month's last day; index 0 is not used by the scans below.
        ReDim array(d日付関係.日付D_Int(請求_利用者情報.請求年月_月末))

        For Each d As c月間DB_データ In 請求_利用者情報._p予定または実績_月間DBデータ_リスト
            If d.Is地域密着型_7X_初期加算行 Then
                Continue For
            End If
            If d.Intサービス種類 <> mData.スケジュールデータ.intサービス種類 Then
                Continue For
            End If
            ' Another office's row blocks its start day, while this office's rows add their ranges
            ' as candidates. Any row with a range blocks that whole range.
            If d.FK_サービス事業所 <> mData.スケジュールデータ.FK_事業所 Then
                array(d日付関係.日付D_Int(d.サービス開始日時)) = True
            Else
                c請求_月単位情報.c日割_期間.Add(lst, d.対象_XX_日割開始日, d.対象_XX_日割終了日)
            End If
            If 0 < d.対象_XX_日割開始日 Then
                For i_X As Integer = d.対象_XX_日割開始日 To d.対象_XX_日割終了日
                    array(i_X) = True
                Next
            End If

        Next
        For i36 As Integer = 1 To array.Length - 1
            ' A blank care level or one starting with 要支援 blocks the day.
            If "" = 請求_利用者情報.保険証情報.要介護リスト(i36) _
            OrElse "要支援" = Mid(請求_利用者情報.保険証情報.要介護リスト(i36), 1, 3) Then
                array(i36) = True
            End If
        Next
        Dim jstart As Integer
        Dim jend As Integer
        ' Finds runs of free days. The inner loop runs up to array.Length, one past the last
        ' index, so a run reaching month end is closed. Example: in a 30-day month with days 1–9
        ' and 21–30 blocked, 10–20 is added, and j then jumps to the end of the run.
        For j As Integer = 1 To array.Length - 1
            If array(j) Then Continue For
            jstart = j
            jend = 0

            For jj As Integer = j To array.Length - 0
                If jj = array.Length OrElse array(jj) Then
                    jend = jj - 1
                    c請求_月単位情報.c日割_期間.Add(lst, jstart, jend)
                    Exit For
                End If
            Next
            j = jend

        Next

        ' With zero or one candidate, combos with no choice get the passed defaults. With exactly
        ' one candidate, a choice not fully inside it is replaced by that candidate.
        If 1 >= lst.Count Then
            'ひとつもしくは作成済みの日割り期間がないとき
            Me._DisableControlEvent()

            If cmb開始日.SelectedIndex <= 0 AndAlso cmb終了日.SelectedIndex <= 0 Then
                cmb開始日.SelectedIndex = デフォルト_開始日
                cmb終了日.SelectedIndex = デフォルト_終了日
            Else
                If 1 = lst.Count Then
                    If lst(0).開始日付 <= cmb開始日.SelectedIndex AndAlso cmb開始日.SelectedIndex <= lst(0).終了日付 _
                        AndAlso lst(0).開始日付 <= cmb終了日.SelectedIndex AndAlso cmb終了日.SelectedIndex <= lst(0).終了日付 Then

                    Else
                        cmb開始日.SelectedIndex = lst(0).開始日付
                        cmb終了日.SelectedIndex = lst(0).終了日付
                    End If
                End If
            End If
            Me._EnableControlEvent()

        Else
            '複数選択

            '選択された期間がと同じもの？→さがして完全同一ならそれが優先される
            '選択された期間が重複しているとき…

            If (0 < cmb開始日.SelectedIndex AndAlso 0 < cmb終了日.SelectedIndex) Then
                ' With both combos chosen, the choice is matched against the candidates: an exact
                ' match first, then a shared start or end, then a containing candidate. If none
                ' matches and no candidate starts before the choice or ends before its end, the
                ' choice becomes a new candidate.
                Dim sAcc完全同一 As String = ""
                Dim sAcc重複 As String = ""
                Dim sAcc内包 As String = ""
                Dim is外にはみ出し As Boolean = False

                For Each d As c請求_月単位情報.c日割_期間 In lst
                    If d.開始日付 = cmb開始日.SelectedIndex AndAlso d.終了日付 = cmb終了日.SelectedIndex Then
                        sAcc完全同一 = d.ToString()
                        Exit For
                    ElseIf d.開始日付 = cmb開始日.SelectedIndex OrElse d.終了日付 = cmb終了日.SelectedIndex Then
                        sAcc重複 = d.ToString()
                    End If
                    If d.開始日付 <= cmb開始日.SelectedIndex _
                    AndAlso cmb終了日.SelectedIndex <= d.終了日付 Then
                        sAcc内包 = d.ToString()
                    End If
                    If d.開始日付 < cmb開始日.SelectedIndex _
                    OrElse d.終了日付 < cmb終了日.SelectedIndex Then
                        is外にはみ出し = True
                    End If
                Next
                If "" <> sAcc完全同一 Then
                    s日割り結果 = sAcc完全同一
                ElseIf "" <> sAcc重複 Then
                    s日割り結果 = sAcc重複
                ElseIf "" <> sAcc内包 Then
                    s日割り結果 = sAcc内包
                ElseIf is外にはみ出し = False Then
                    s日割り結果 = c請求_月単位情報.c日割_期間.Add(lst, cmb開始日.SelectedIndex, cmb終了日.SelectedIndex).ToString
                End If
            End If

            ' The candidates are sorted. The first selected calendar day then overrides the
            ' preselection with the candidate that contains it. Example: with day 12 selected and
            ' candidates 1–9 and 10–30, 10–30 is preselected.
            lst.Sort(New c請求_月単位情報.c日割_期間())
            nenntei = 0
            For jj As Integer = 1 To 31
                If Me.クライアントForm.dateカレンダー._My選択日リスト(jj) Then
                    nenntei = jj
                    Exit For
                End If
            Next
            If nenntei > 0 Then
                For Each d As c請求_月単位情報.c日割_期間 In lst
                    If d.開始日付 <= nenntei AndAlso nenntei <= d.終了日付 Then
                        s日割り結果 = d.ToString
                        Exit For
                    End If
                Next
            End If
            ' The dialog has three designer radios, and extra ones are added for four or more
            ' candidates. Each used radio is labelled 期間N with full-width digits and stacked 8
            ' pixels below the previous one. The radio whose text contains the preselected period
            ' is checked.
            Dim dlg As New dlg日割期間の設定

            With dlg
                Dim lstRad As New List(Of RadioButton)
                lstRad.Add(.RadioButton1)
                .RadioButton1.Visible = False
                .RadioButton1.Top = 24
                lstRad.Add(.RadioButton2)
                .RadioButton2.Visible = False
                lstRad.Add(.RadioButton3)
                .RadioButton3.Visible = False
                If 4 <= lst.Count Then
                    For j As Integer = 0 To lst.Count - 4

                        Dim rdo As New RadioButton
                        rdo.Visible = False
                        rdo.Height = .RadioButton1.Height
                        rdo.Width = 150
                        .RadioButton1.Parent.Controls.Add(rdo)
                        lstRad.Add(rdo)
                    Next
                End If
                For j As Integer = 0 To lst.Count - 1
                    lstRad(j).Visible = True
                    lstRad(j).Text = String.Format("期間{0}：{1}", StrConv(CType(j + 1, String), VbStrConv.Wide, 0), lst(j).ToString)
                    If 0 < InStr(lstRad(j).Text, s日割り結果) Then
                        lstRad(j).Checked = True
                    End If

                    If 1 <= j Then
                        lstRad(j).Left = lstRad(j - 1).Left
                        lstRad(j).Top = lstRad(j - 1).Top + lstRad(j - 1).Height + 8 '改行のための + 8
                    End If
                Next
                ' The group and dialog heights are derived from the bottom edge of the last radio.
                .GroupBox1.Height = lstRad(lst.Count - 1).Top + lstRad(lst.Count - 1).Height + (.RadioButton1.Top - 10) '一番下の.top + その高さ + 下げる
                Dim nokori As Integer = 24
                .Height = .GroupBox1.Height + (.GroupBox1.Top * 3) + .TableLayoutPanel1.Height + nokori
                .GroupBox1.Text = "日割期間を選択してください..."
                ' Only OK applies the checked candidate to the combos; closing the dialog any
                ' other way leaves them unchanged.
                If .ShowDialog(Me.クライアントForm) = Windows.Forms.DialogResult.OK Then
                    Dim i As Integer
                    Me._DisableControlEvent()
                    For i = 0 To lst.Count - 1
                        If lstRad(i).Checked Then
                            cmb開始日.SelectedIndex = lst(i).開始日付
                            cmb終了日.SelectedIndex = lst(i).終了日付
                            Exit For
                        End If
                    Next
                    Me._EnableControlEvent()
                End If
            End With
            dlg.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Presets nursing add-ons from the month's first nursing row (service type 1 or 3) of the
    ''' selected office. Discharge guidance comes from the month record. Special management and
    ''' emergency are ticked when the month record's office text contains that row's office key.
    ''' Qualification, terminal care and the last death date found are also set. With no such row,
    ''' only terminal care is designated to this office, if ticked and free.
    ''' </summary>
    Private Sub s_set看護系加算のデフォルト設定()

        '登録されている看護系の加算のデフォルト値を設定する
        '設定項目
        '・資格者区分
        Dim lst As List(Of c月間DB_データ)
        Dim s看護区分 As c請求_月単位情報
        s看護区分 = 請求_利用者情報._p予定または実績_月単位情報DBデータ
        lst = 請求_利用者情報._p予定または実績_月間DBデータ_リスト
        With CType(Me.mData.スケジュールデータ, c月間スケジュール76_定期巡回随時訪問介護看護)
            Dim dtDead As Date
            dtDead = Nothing
            Dim iサービス提供日_事業所が同一の最初の訪問看護サービス As c月間DB_データ = Nothing
            For Each d As c月間DB_データ In lst
                If Me.mData.スケジュールデータ.intサービス種類 = d.Intサービス種類 _
                        AndAlso Me.m選択済み_FK_事業所 = d.FK_サービス事業所 Then
                    If ToInt(d.対象_7X_小規模多機能_サービス種別, False) = 1 _
                    OrElse ToInt(d.対象_7X_小規模多機能_サービス種別, False) = 3 Then
                        If d.対象_76_訪問介護看護_看護サービス Then
                            If iサービス提供日_事業所が同一の最初の訪問看護サービス Is Nothing Then
                                iサービス提供日_事業所が同一の最初の訪問看護サービス = d
                            End If
                            If isNullDate(d.対象_7X_死亡日) Then
                            Else
                                dtDead = d.対象_7X_死亡日
                            End If
                        End If
                    End If
                End If
            Next

            If iサービス提供日_事業所が同一の最初の訪問看護サービス Is Nothing Then
                If "" = .指定済み_ターミナルケア加算_FK_事業所 _
                AndAlso Me.クライアントForm.chkターミナルケア.Checked Then
                    .指定済み_ターミナルケア加算_FK_事業所 = .FK_事業所
                End If
                Return
            End If

            Me._DisableControlEvent()
            '実績作成時点ではセットされてないので下を使う
            Me.クライアントForm.chk退院時共同指導加算.Checked = s看護区分._pIs退院時共同指導加算を算定中
            Me.クライアントForm.chk退院時共同指導加算_1回目.Checked = (Not "" = s看護区分._p退院時共同指導加算_FK_事業所_1回目)
            Me.クライアントForm.date退院時共同指導加算1回目_指導日._My日付 = s看護区分.対象_XX_退院時共同指導加算_摘要_指導日_1回目

            Me.クライアントForm.chk退院時共同指導加算_2回目.Checked = (Not "" = s看護区分._p退院時共同指導加算_FK_事業所_2回目)
            Me.クライアントForm.date退院時共同指導加算2回目_指導日._My日付 = s看護区分.対象_XX_退院時共同指導加算_摘要_指導日_2回目

            ' The Ⅰ/Ⅱ radios follow the month record's class, 2 or 3, regardless of the checkbox.
            Me.クライアントForm.chk特別管理加算.Checked = Not ("" = s看護区分.対象_76_特別管理) AndAlso 0 < InStr(s看護区分.対象_76_特別管理, iサービス提供日_事業所が同一の最初の訪問看護サービス.FK_サービス事業所)
            Me.クライアントForm.rdo特別管理加算Ⅰ.Checked = 2 = ToInt(s看護区分.対象_76_特別管理加算区分, False)
            Me.クライアントForm.rdo特別管理加算Ⅱ.Checked = 3 = ToInt(s看護区分.対象_76_特別管理加算区分, False)
            Me.クライアントForm.chk緊急時訪問加算.Checked = Not ("" = s看護区分.対象_76_緊急時訪問) AndAlso 0 < InStr(s看護区分.対象_76_緊急時訪問, iサービス提供日_事業所が同一の最初の訪問看護サービス.FK_サービス事業所)

            ' Qualification codes map 0 to index 1, 1 to 2 and 2 to 3; a blank or other code
            ' leaves no selection (-1).
            Me.クライアントForm.cmb資格者区分.SelectedIndex = -1
            If "" = iサービス提供日_事業所が同一の最初の訪問看護サービス.対象_76_訪問介護看護_資格者区分 Then
            ElseIf 0 = ToInt(iサービス提供日_事業所が同一の最初の訪問看護サービス.対象_76_訪問介護看護_資格者区分, False) Then
                '准看護(Ｃ)
                Me.クライアントForm.cmb資格者区分.SelectedIndex = 1
            ElseIf 1 = ToInt(iサービス提供日_事業所が同一の最初の訪問看護サービス.対象_76_訪問介護看護_資格者区分, False) Then
                '保健師等(B)
                Me.クライアントForm.cmb資格者区分.SelectedIndex = 2
            ElseIf 2 = ToInt(iサービス提供日_事業所が同一の最初の訪問看護サービス.対象_76_訪問介護看護_資格者区分, False) Then
                '看護師等(A)
                Me.クライアントForm.cmb資格者区分.SelectedIndex = 3
            End If

            '≦☆==================================================
            Me.クライアントForm.chkターミナルケア.Checked = (2 = ToInt(iサービス提供日_事業所が同一の最初の訪問看護サービス.対象_7X_ターミナルケア, False))
            Me.クライアントForm.date死亡日._My日付 = dtDead
            Me._EnableControlEvent()


        End With

    End Sub

    ''' <summary>
    ''' If a nursing row (service type 1 or 3) of this schedule's office carries a death date, ticks
    ''' terminal care, shows the last such date and sets the schedule's terminal flag. Otherwise
    ''' nothing changes.
    ''' </summary>
    Private Sub s_setターミナルケア_死亡日()
        Dim lst As List(Of c月間DB_データ)
        lst = 請求_利用者情報._p予定または実績_月間DBデータ_リスト
        With CType(Me.mData.スケジュールデータ, c月間スケジュール76_定期巡回随時訪問介護看護)

            Dim dtDead As Date
            dtDead = Nothing
            Dim iサービス提供日_事業所が同一の最初の訪問看護サービス As c月間DB_データ = Nothing
            For Each d As c月間DB_データ In lst
                If Me.mData.スケジュールデータ.intサービス種類 = d.Intサービス種類 _
                        AndAlso .FK_事業所 = d.FK_サービス事業所 Then '自身が指定している事業所

                    If ToInt(d.対象_7X_小規模多機能_サービス種別, False) = 1 _
                    OrElse ToInt(d.対象_7X_小規模多機能_サービス種別, False) = 3 Then
                        If d.対象_76_訪問介護看護_看護サービス Then
                            If iサービス提供日_事業所が同一の最初の訪問看護サービス Is Nothing Then
                                iサービス提供日_事業所が同一の最初の訪問看護サービス = d
                            End If
                            If isNullDate(d.対象_7X_死亡日) Then
                            Else
                                dtDead = d.対象_7X_死亡日
                            End If
                        End If
                    End If
                End If
            Next

            If isNullDate(dtDead) Then Exit Sub

            Me.クライアントForm.chkターミナルケア.Checked = True
            Me.クライアントForm.date死亡日._My日付 = dtDead

            .有無_ターミナルケア = True

        End With

    End Sub

    ''' <summary>
    ''' Empty; called at the end of office selection.
    ''' </summary>
    Private Sub s_set日割期間のツールチップ()
    End Sub

    ''' <summary>
    ''' Runs before an office in the list is clicked. With fee class 1 or 2 chosen, an office of
    ''' facility class 2 is refused with a message unless Shift is held. With no fee class chosen,
    ''' it returns without calling the base handler.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)

        Dim jjV2 As cCashJigyosyo
        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(m事業所リスト.GetClickingされようとしている事業所Key値())

        Dim s事業所区分 As String
        s事業所区分 = jjV2.f_Get事象優先_事業所体制_施設区分(Me.mData.スケジュールデータ.intサービス種類, fc.d日付関係.西暦YM_Int(請求_利用者情報.請求年月_月初))

        Dim istartSelectは_1か2 As String = ""
        If Me.クライアントForm.RadioButton7.Checked Then
            istartSelectは_1か2 = "1.Ⅰ（１）<一体型(介護)>"
        ElseIf Me.クライアントForm.RadioButton22.Checked Then
            istartSelectは_1か2 = "2.Ⅰ（２）<一体型(看護)>"
        ElseIf Me.クライアントForm.RadioButton23.Checked Then
            istartSelectは_1か2 = "3.Ⅱ<連携型>"
        End If
        If "" = istartSelectは_1か2 Then
            Return
        End If

        ' The check is skipped until an office has been chosen once, which is when m施設区分 is set.
        If "" = Me.m施設区分 Then
        ElseIf Me.クライアントForm.RadioButton7.Checked OrElse Me.クライアントForm.RadioButton22.Checked Then
            If 2 = ToInt(s事業所区分, False) Then
                MsgBox("クリックした事業所の施設区分が不正です。" & vbCr & vbCr & "　訪問介護看護費区分：" & Mid(istartSelectは_1か2, 3) & vbCr & "　選択直前の事業所：<" & Mid(s事業所区分, 3) & ">")
                If My.Computer.Keyboard.ShiftKeyDown = False Then
                    isCancel = True
                    Return
                End If
            End If
        End If

        MyBase.カテゴリ別共通リスト_Clicking(isCancel)

    End Sub

    ''' <summary>
    ''' Shows insurance, public-expense and 日割 period information in a dialog.
    ''' </summary>
    Private Sub クライアントForm_btn介護保険情報Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim msg As String
        msg = ""

        msg += "●被保険者証情報："
        ' A mid-month change shows the change day and the level from that day; otherwise the
        ' certification period and the month-end level are shown.
        If 0 < 請求_利用者情報.保険証情報.月途中_変更日 Then
            msg += "【区分変更あり】" & 請求_利用者情報.保険証情報.月途中_変更日 & "日～ 【" & 請求_利用者情報.保険証情報.要介護リスト(請求_利用者情報.保険証情報.月途中_変更日) & "】"
        Else
            msg += "" & fc.d日付関係.和暦YMD(請求_利用者情報.保険証情報.認定有効期間_開始, False) _
            & " ～ " & fc.d日付関係.和暦YMD(請求_利用者情報.保険証情報.認定有効期間_終了, False) _
            & " 【" & 請求_利用者情報.保険証情報.月末の要介護度 & "】"
        End If
        msg += vbCrLf & vbCrLf
        msg += "●公費情報："
        Dim d_リスト(3) As Boolean
        c請求_公費情報.Get公費対象判定リスト(請求_利用者情報.公費リスト, Me.mData.スケジュールデータ.intサービス種類, 請求_利用者情報.請求年月_月初, d_リスト)

        ' Public expense: a mid-month start day takes precedence, otherwise the first entry's
        ' period is shown when it applies. '生保' is shown when the first entry's 制度 starts with
        ' '12'.
        Dim iX As Integer = c請求_公費情報.f_Get公費月途中_日付(請求_利用者情報.公費リスト, 請求_利用者情報.請求年月_月初)
        If 0 < iX Then
            msg += "《月途中公費あり》" & CType(iX, String) & "日～ 《" & CStr(IIf("12" = Mid(請求_利用者情報.公費リスト(0).制度, 1, 2), "生保", "生保以外")) & "》"
        ElseIf d_リスト(0) Then
            msg += "" _
            & fc.d日付関係.和暦YMD(請求_利用者情報.公費リスト(0).有効期間_開始, False) _
            & " ～ " & fc.d日付関係.和暦YMD(請求_利用者情報.公費リスト(0).有効期間_終了, False) _
            & " 《" & CStr(IIf("12" = Mid(請求_利用者情報.公費リスト(0).制度, 1, 2), "生保", "生保以外")) & "》"
        Else
            msg += "《公費なし》"
        End If

        msg += vbCr
        Dim days As List(Of c請求_月単位情報.c日割_期間)
        ' Periods are listed only for prorated rows, each with an inclusive day count; for
        ' example, 10–20 shows 11 days.
        days = 請求_利用者情報._p予定または実績_月単位情報DBデータ.f_Make日割期間(Me.mData.スケジュールデータ.intサービス種類, 請求_利用者情報.保険証情報, 0, 0)

        If Me.mData.スケジュールデータ.Is日割タイプ AndAlso 0 < days.Count Then
            msg += " ------------------------------------------------------------------"
            For i As Integer = 0 To days.Count - 1
                msg += vbCr & String.Format("●日割期間{0}：{1}日～{2}日【{3}日間】", StrConv(CType(i + 1, String), VbStrConv.Wide, 0), days(i).開始日付, days(i).終了日付, (days(i).終了日付 - days(i).開始日付 + 1)) & vbCr
            Next
        End If

        Dim dlg As New MsgBox_FC(msg, MsgBoxStyle.OkOnly, Me.クライアントForm.lblサービス種類タイトル.Text + " (介護保険情報)", "", "", "閉じる", False)
        dlg.ShowDialog(Me.クライアントForm)
        dlg.Dispose()

    End Sub

    ''' <summary>
    ''' Gives the discharge checkbox focus whenever the mouse moves over it.
    ''' </summary>
    Private Sub chk退院時共同指導加算_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        CType(sender, Control).Focus()
    End Sub
End Class
