''' <summary>
''' Base class for the schedule-entry balloon forms. It copies a billing schedule (c請求_基本) onto the
''' screen, lets the user pick days or weekdays, times, an office and add-on or reduction options,
''' and writes those choices back into the schedule. 初期表示_共通 fills the controls from the schedule
''' and attaches 値ChangedSub to each option control. From then on every change runs 値ChangedSub,
''' which warns when a choice differs from the office defaults and then calls InvokeScreen2Data to
''' copy the screen into the schedule. A list click runs カテゴリ別共通リスト_Clicking and then
''' カテゴリ別共通リスト_Click, which load the chosen office's defaults into the 事業所情報デフォルト値 fields and the
''' controls. クライアントForm_スケジュール再作成と単位数計算 builds a fresh schedule through the derived form's
''' Createサービス種類別スケジュール, and the OK, delete and cancel buttons pass results back through Run.
''' </summary>
Public MustInherit Class c吹き出し_画面_共通
    Inherits c画面_基本

    ''' <summary>
    ''' When True, Check事業所情報_サービス提供体制や中山間地域関連 returns at once, so controls changed by code raise no
    ''' office-default warnings. New starts it at True.
    ''' </summary>
    Public IsScreen2Dataの処理中 As Boolean
    ''' <summary>
    ''' Values of IsScreen2Dataの処理中 saved by _DisableControlEvent, one per call, so that nested
    ''' disable/enable pairs restore the value in force before each pair. Created on first use.
    ''' </summary>
    Private mStackScreenEventFlag As Stack(Of Boolean)
    ''' <summary>
    ''' Set only around m事業所リスト.SelectJigyosyoList in 初期表示_共通. While it is True, カテゴリ別共通リスト_Click
    ''' skips the office-default setup, so the values just loaded from the schedule stay on screen.
    ''' </summary>
    Private mIs初期表示_共通処理中のため事業所デフォルトをセットしない As Boolean

    ''' <summary>
    ''' Read by 初期表示_共通 to set the Enabled state of the office-governed option controls; they are
    ''' disabled when it is True.
    ''' </summary>
    Public Is自社スケジュール As Boolean

    ''' <summary>
    ''' このフラグは医療訪問看護のスケジュール処理中は、自社以外のスケジュール作成を不許可とする
    ''' </summary>
    Public Is医療訪問看護処理中 As Boolean
    ''' <summary>
    ''' When not empty, クライアントForm_スケジュール再作成と単位数計算 shows this text in place of the rebuilt
    ''' schedule's own error message.
    ''' </summary>
    Public 医療_エラー情報 As String

#Region "画面状態に連動して変化するデータ☆"
    ''' <summary>
    ''' Screen-linked codes. InvokeScreen2Data resets each one to its "none" text, overwrites it
    ''' from the checked control and copies it into the schedule; New gives the same starting texts.
    ''' </summary>
    Public 加算_介護職員処遇改善加算 As String
    Public 加算_同一建物居住減算 As Boolean
    Public 加算_通所_送迎減算 As Boolean
    Public 加算_選択的サービス複数実施加算 As String

    Public 加算_サービス提供体制強化 As String
    Public 加算_中山間地域事業所 As String
    Public 加算_中山間地域利用者 As String
    Public 加算_若年性認知症利用者加算 As String
    Public 減算_減算指定 As String
#Region "短期系"
    ''' <summary>
    ''' Short-stay codes, copied by InvokeScreen2Data into whichever short-stay schedule class the
    ''' schedule is.
    ''' </summary>
    Public 加算_短期_居住の種類 As String
    Public 加算_短期_送迎 As String 'チェックボックス 1.なしor2.迎えのみor3.送りのみor4.送迎
    Public 加算_短期_療養食 As String
    Public 加算_短期_30日超 As String
    Public 加算_短期_ユニットケア未整備 As String
    Public 加算_短期_緊急短期入所ネットワーク As String
    Public 加算_短期_認知症緊急対応 As String
    Public 加算_短期_夜勤職員の勤務条件 As String
    Public 加算_短期_夜勤職員配置 As String
    Public 加算_短期_日帰りショート As String
#End Region
#End Region

    ''' <summary>
    ''' 中山間地域事業所 チェック用リスト  事業分析回ではスケジュール内全事業所の中山間地域事業所=該当とする　
    ''' </summary>
    Public チェック用中山間地域事業所リスト As List(Of String)
    ''' <summary>
    ''' 中山間地域利用者 チェック用リスト  事業分析回ではスケジュール内全事業所の中山間地域利用者 とする　
    ''' </summary>
    Public チェック用中山間地域利用者リスト As List(Of String)
    ''' <summary>
    ''' スケジュール内の全事業所FK_事業所　の List
    ''' </summary>
    Public チェック用スケジュール内全事業所リスト As List(Of String)

    ''' <summary>
    ''' Service type number, service code and name for the overlay label. クライアントForm_Show単位数 fills
    ''' it, and the title Paint handler copies it into the label on each repaint.
    ''' </summary>
    Public タイトル_サービスコードと名称 As String
    ''' <summary>
    ''' Created by InitContorols at the position of 画面_lblMsg and placed beneath it, so a shown
    ''' message covers the code-and-name text.
    ''' </summary>
    Private mLblサービスコードと名称 As Label

    ''' <summary>
    ''' Minutes from the typed start time to the typed end time, set by
    ''' クライアントForm_XX_時間_TextChanged. It is negative when the end time is earlier than the start
    ''' time.
    ''' </summary>
    Public 時間数 As Integer
    Public 日数 As Integer

    ''' <summary>
    ''' Parsed times. Both are reset to Nothing on every text change and set again only when both
    ''' boxes hold valid times.
    ''' </summary>
    Public _入力中_開始時間 As Date
    Public _入力中_終了時間 As Date

    ''' <summary>
    ''' Last pointer position used for a tooltip. Both label MouseMove handlers share it and redraw
    ''' the tooltip only when the position changes.
    ''' </summary>
    Private mToolTipXY As Point

#Region "曜日関連"
    ''' <summary>
    ''' Selected days, indexed 1 to 31; New allocates 32 slots, so index 0 is spare. 初期表示_共通,
    ''' InvokeScreen2Data and the rebuild method keep it in step with the calendar's own list.
    ''' </summary>
    Public カレンダ_日付List() As Boolean
    ''' <summary>
    ''' Weekday toggle buttons. InitControls_週間 fills index 1 (Monday) to 7 (Sunday), index 0 stays
    ''' Nothing, and the loops skip Nothing entries.
    ''' </summary>
    Public 画面_曜日ボタン() As MyButton
    ''' <summary>
    ''' Weekly or monthly mode. It decides whether weekday buttons replace the calendar, which times
    ''' are blanked, and which insurance and overlap checks run.
    ''' </summary>
    Public データ_週間or月間 As en.吹き出し_週間or月間
#End Region

    ''' <summary>
    ''' Corner size used by make吹き出し輪郭. New sets 8, and InitContorols sets 10 before it shapes the
    ''' form.
    ''' </summary>
    Private mArcSize As Integer

    ''' <summary>
    ''' True from カテゴリ別共通リスト_Clicking until the end of カテゴリ別共通リスト_Click. While it is True,
    ''' InvokeScreen2Data starts the reduction code from an empty string instead of "1.なし".
    ''' </summary>
    Private is未選択から最初の事業所情報を選択 As Boolean
    ''' <summary>
    ''' Office key last handled by カテゴリ別共通リスト_Click; a click on the same key stops early there. New
    ''' and s_ClearOldJigyosya clear it.
    ''' </summary>
    Private mOld_PK_Key As String
    ''' <summary>
    ''' Office passed to the latest クライアントForm_事業所選択後のデフォルト値を設定 call.
    ''' </summary>
    Private m_jjV2 As cCashJigyosyo

    ''' <summary>
    ''' Title drag state, set on mouse down and cleared on mouse up. The next field holds the press
    ''' point in title-picture coordinates.
    ''' </summary>
    Private mIsタイトル_ドラッグ As Boolean
    Private mタイトルXY As Point

    ''' <summary>
    ''' Office defaults for the schedule's service type, filled by 事業所選択後の共通の事業所情報セット. Most are code
    ''' strings whose leading number is compared with the screen choice, both when setting the
    ''' controls and when warning that a choice differs.
    ''' </summary>
    Public 事業所情報デフォルト値_施設区分 As String
    Public 事業所情報デフォルト値_サービス提供体制強化加算 As String
    Public 事業所情報デフォルト値_中山間地域事業所 As String
    Public 事業所情報デフォルト値_Is中山間地域利用者 As Boolean
    Public 事業所情報デフォルト値_Is若年性認知症利用者加算 As Boolean
    Public 事業所情報デフォルト値_事業所情報優先_Is若年性認知症利用者加算 As Boolean
    Public 事業所情報デフォルト値_減算指定 As String
    Public 事業所情報デフォルト値_送迎 As String
    Public 事業所情報デフォルト値_療養食加算 As String
    Public 事業所情報デフォルト値_緊急短期入所ネットワーク加算 As String
    Public 事業所情報デフォルト値_ユニットケア体制未整備 As String
    Public 事業所情報デフォルト値_夜勤職員の勤務条件が基準外 As String
    Public 事業所情報デフォルト値_夜勤職員配置加算 As String
    Public 事業所情報デフォルト値_介護職員処遇改善加算 As String
    Public 事業所情報デフォルト値_同一建物居住減算 As String

    ''' <summary>
    ''' Area-check results: whether the office's service area covers the user's address, the address
    ''' itself and the office's area text. They are filled only when the area panel exists and feed
    ''' its label and tooltip.
    ''' </summary>
    Private mIs事業所は利用者の提供地域内 As Boolean
    Private mツールチップ用_事業所の提供地域文字列 As String
    Private m利用者_住所 As String

    ''' <summary>
    ''' Office the screen works with. It is set from the schedule's office key, from a list click,
    ''' or by the service-provision correction in 初期表示_共通.
    ''' </summary>
    Private m選択事業所 As cCashJigyosyo

    ''' <summary>
    ''' Start and end of the schedule as stored when the balloon opened. The overlap check uses them
    ''' to recognise the schedule's own stored entry and leave it out.
    ''' </summary>
    Private m初期データ_開始日時 As Date
    Private m初期データ_終了日時 As Date

    ''' <summary>
    ''' Controls every derived form must supply. This class uses most of them without null checks;
    ''' 画面_lbl開始日 and 画面_text開始時間 are tested in some places.
    ''' </summary>
    Public MustOverride ReadOnly Property 画面_base背景 As PictureBox
    Public MustOverride ReadOnly Property 画面_picタイトル As PictureBox
    Public MustOverride ReadOnly Property 画面_lblサービス種類タイトル As Label
    Public MustOverride ReadOnly Property 画面_dateカレンダー As MyCalendar
    Public MustOverride ReadOnly Property 画面_text開始時間 As MyTime
    Public MustOverride ReadOnly Property 画面_text終了時間 As MyTime
    Public MustOverride ReadOnly Property 画面_lbl開始日 As My3Dパネル
    Public MustOverride ReadOnly Property 画面_lbl終了日 As My3Dパネル
    Public MustOverride ReadOnly Property 画面_lbl時間間隔 As Label
    Public MustOverride ReadOnly Property 画面_lblMsg As Label
    Public MustOverride ReadOnly Property 画面_lbl単位数 As Label
    Public MustOverride ReadOnly Property 画面_lbl事業所名称 As Label
    Public MustOverride ReadOnly Property 画面_OK_ボタン As Button
    Public MustOverride ReadOnly Property 画面_Cancel_ボタン As Button
    Public MustOverride ReadOnly Property 画面_削除_ボタン As Button
    Public MustOverride ReadOnly Property 画面_ツールチップ As ToolTip
    Public MustOverride ReadOnly Property 週間データ用_曜日 As String

    ''' <summary>
    ''' Builds a new schedule of the derived form's service type for the given start, end and
    ''' office. The rebuild method calls it for the first day and adds later days to the result.
    ''' </summary>
    Public MustOverride Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As c請求_基本

    ''' <summary>
    ''' True when the active sub-tab is the monthly personal plan tab.
    ''' </summary>
    Public Shared ReadOnly Property _Is予定 As Boolean
        Get
            Return Run.MinorNo = en.タブシート_番号.予定管理_月間個人予定
        End Get
    End Property

    ''' <summary>
    ''' True when the active sub-tab is the monthly personal record tab.
    ''' </summary>
    Public Shared ReadOnly Property _Is実績 As Boolean
        Get
            Return Run.MinorNo = en.タブシート_番号.実績管理_月間個人実績
        End Get
    End Property

    ''' <summary>
    ''' Ends a section opened by _DisableControlEvent by popping the value saved there; with nothing
    ''' saved, the flag becomes False. Example: the flag is False and two nested disables push
    ''' False, then True. The first enable pops True, so warnings stay off; the second pops False.
    ''' </summary>
    Sub _EnableControlEvent()
        If mStackScreenEventFlag Is Nothing Then
            mStackScreenEventFlag = New Stack(Of Boolean)
        End If
        If 0 < mStackScreenEventFlag.Count Then
            IsScreen2Dataの処理中 = mStackScreenEventFlag.Pop
        Else
            IsScreen2Dataの処理中 = False
        End If
    End Sub
    ''' <summary>
    ''' Turns warnings off by saving the current flag value on the stack and setting the flag True.
    ''' Each call should be matched by one _EnableControlEvent.
    ''' </summary>
    Sub _DisableControlEvent()
        If mStackScreenEventFlag Is Nothing Then
            mStackScreenEventFlag = New Stack(Of Boolean)
        End If
        mStackScreenEventFlag.Push(IsScreen2Dataの処理中)
        IsScreen2Dataの処理中 = True
    End Sub

    ''' <summary>
    ''' Date of the first selected day in the calendar's month. It is Nothing when there is no
    ''' calendar or no day is selected. Example: with days 4 and 9 selected, the result is the 4th.
    ''' </summary>
    Public ReadOnly Property _入力中_開始日付 As Date
        Get
            If Me.画面_dateカレンダー Is Nothing Then Return Nothing
            For ix As Integer = 1 To 31
                If 画面_dateカレンダー._My選択日リスト(ix) Then
                    Return fc.d日付関係.西暦YMD_Date日指定(画面_dateカレンダー._Myデフォルト年月, ix)
                End If
            Next
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Optional controls return Nothing unless a derived form overrides them. Callers usually test
    ''' one member of a group, such as the "none" button or the start combo, and then use the rest
    ''' of the group without testing it.
    ''' </summary>
    Public Overridable ReadOnly Property 画面_給付単位_１ヶ月 As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_給付単位_日割り As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_cmb日割_開始日 As ComboBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_cmb日割_終了日 As ComboBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_lbl日割_期間 As Label
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_サービス提供強化加算 As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_サービス提供強化加算_なし As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_サービス提供強化加算_Ⅰ As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_サービス提供強化加算_Ⅱ As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_サービス提供強化加算_Ⅲ As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_中山間地域事業所 As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_中山間地域利用者 As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_事業所提供地域 As Panel
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_減算指定_なし As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_減算指定_職員欠員 As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_減算指定_定員超過 As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_若年性認知症利用者受入加算 As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_送迎加算_なし As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_送迎加算_迎えのみ As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_送迎加算_送りのみ As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_送迎加算_送迎 As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_短期_居住の種類 As ComboBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_短期_ユニットケア未体制 As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_短期_療養食加算 As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_短期_認知症緊急対応加算 As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_短期_夜勤職員の勤務条件_基準型 As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_短期_夜勤職員の勤務条件_減算型 As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_短期_夜勤職員の勤務条件_加算型Ⅰ As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_短期_夜勤職員の勤務条件_加算型Ⅱ As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_短期_夜勤職員の勤務条件_加算型Ⅲ As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_短期_夜勤職員の勤務条件_加算型Ⅳ As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_短期_夜勤職員配置加算 As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_短期_日帰りショート As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_短期_日帰り_4H未満 As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_短期_日帰り_6H未満 As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_短期_日帰り_8H未満 As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_短期_30日超スケジュール As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_同一建物居住減算 As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_通所_送迎減算 As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_介護職員処遇改善加算_なし As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_介護職員処遇改善加算_Ⅰ As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_介護職員処遇改善加算_Ⅱ As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_介護職員処遇改善加算_Ⅲ As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_選択的サービス複数実施加算_なし As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_選択的サービス複数実施加算_Ⅰ１ As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_選択的サービス複数実施加算_Ⅰ２ As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_選択的サービス複数実施加算_Ⅰ３ As RadioButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_選択的サービス複数実施加算_Ⅱ As RadioButton
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' These three read the data object through Getデータ_基本 on every call and cast it to
    ''' c吹き出し_データ_共通, so that object must be of that type.
    ''' </summary>
    Public Function スケジュール_請求_基本() As c請求_基本
        Return CType(Getデータ_基本(), c吹き出し_データ_共通).スケジュールデータ
    End Function
    Public Function 請求_利用者情報() As c請求_利用者情報
        Return CType(Getデータ_基本(), c吹き出し_データ_共通).請求_利用者情報
    End Function
    Public Function 医療_請求_利用者情報() As c医療_請求_利用者情報
        Return CType(Getデータ_基本(), c吹き出し_データ_共通).医療_請求_利用者情報
    End Function

    ''' <summary>
    ''' One-time setup. It creates the overlay label, attaches the button, paint, drag, calendar,
    ''' time and tooltip handlers, fills the per-day combos and cuts the form to the balloon
    ''' outline. 初期表示_共通 later sets the combos by index, so they must already be filled.
    ''' </summary>
    Public Sub InitContorols()
        画面_lblサービス種類タイトル.Visible = False

        画面_lblMsg.Text = ""
        画面_lblMsg.AutoSize = True

        ' The overlay label takes 画面_lblMsg's position. lblMsg is brought to front afterwards, so
        ' it is drawn over the label.
        mLblサービスコードと名称 = New Label
        画面_lblMsg.Parent.Controls.Add(mLblサービスコードと名称)
        With mLblサービスコードと名称
            .BackColor = System.Drawing.Color.Gainsboro
            .Left = 画面_lblMsg.Left
            .Top = 画面_lblMsg.Top

            .TextAlign = ContentAlignment.MiddleLeft
            .AutoSize = True

            .BringToFront()
        End With
        画面_lblMsg.BringToFront()

        画面_lbl単位数.Text = ""

        ' OK, cancel and delete, the background outline and dragging by the title are all handled
        ' in this class.
        AddHandler 画面_OK_ボタン.Click, AddressOf btnOK_Click
        AddHandler 画面_Cancel_ボタン.Click, AddressOf btnCancel_Click
        AddHandler 画面_削除_ボタン.Click, AddressOf btn削除_Click
        AddHandler 画面_base背景.Paint, AddressOf base背景_Paint
        AddHandler 画面_picタイトル.Paint, AddressOf picタイトル_Paint
        AddHandler 画面_picタイトル.MouseDown, AddressOf picタイトル_MouseDown
        AddHandler 画面_picタイトル.MouseMove, AddressOf picタイトル_MouseMove
        AddHandler 画面_picタイトル.MouseUp, AddressOf picタイトル_MouseUp

        ' The calendar accepts several days. A click first runs the before-click hook, which can
        ' cancel it, and then the click handler.
        AddHandler 画面_dateカレンダー._MyClicking, AddressOf クライアントForm_Clickカレンダー日付_クリック前
        AddHandler 画面_dateカレンダー._MyClick, AddressOf クライアントForm_Clickカレンダー日付
        画面_dateカレンダー._MyIs日付複数選択可 = True

        ' The end-time box is wired under the same test as the start box.
        If 画面_text開始時間 IsNot Nothing Then
            AddHandler 画面_text開始時間.TextBox1.TextChanged, AddressOf クライアントForm_XX_時間_TextChanged
            AddHandler 画面_text終了時間.TextBox1.TextChanged, AddressOf クライアントForm_XX_時間_TextChanged
        End If

        ' The prompt shown until an item is chosen differs for the non-insured form.
        If TypeOf Me Is c吹き出し_月間_99_保険外 Then
            画面_lbl事業所名称.Text = "保険外サービス情報をお選びください"
        Else
            画面_lbl事業所名称.Text = "事業所リストからお選びください"
        End If
        AddHandler 画面_lbl事業所名称.MouseMove, AddressOf lbl事業所名称_MouseMove
        AddHandler 画面_lbl事業所名称.MouseLeave, AddressOf lbl事業所名称_MouseLeave

        If 画面_給付単位_１ヶ月 IsNot Nothing Then
            AddHandler 画面_給付単位_１ヶ月.CheckedChanged, AddressOf クライアントForm_radio給付単位_Changed
            AddHandler 画面_給付単位_日割り.CheckedChanged, AddressOf クライアントForm_radio給付単位_Changed
        End If
        If 画面_cmb日割_開始日 IsNot Nothing Then
            AddHandler 画面_cmb日割_開始日.SelectedIndexChanged, AddressOf クライアントForm_日割期間_SelectedChanged
            AddHandler 画面_cmb日割_終了日.SelectedIndexChanged, AddressOf クライアントForm_日割期間_SelectedChanged
            ' The per-day combos cover the month of the schedule's start. When that date is empty,
            ' the month of the selected target date is used instead.
            Dim d開始日 As Date = スケジュール_請求_基本.サービス開始_日時
            If mAdo.isNullDate(CDate(fc.d日付関係.西暦YMD(d開始日))) Then
                d開始日 = mFirstCare_共通情報.Selected対象年月日
            End If
            ' Each combo gets a blank at index 0 and then days 1 to month end, so an index equals
            ' a day number.
            InitCombo日割(画面_cmb日割_開始日, d開始日)
            InitCombo日割(画面_cmb日割_終了日, d開始日)
        End If

        ' The area panel's first child must be a Label. Its text and tooltip show whether the
        ' office serves the user's address.
        If 画面_事業所提供地域 IsNot Nothing Then
            画面_事業所提供地域.BackColor = Color.Gainsboro
            CType(画面_事業所提供地域.Controls(0), Label).Text = ""
            AddHandler CType(画面_事業所提供地域.Controls(0), Label).MouseMove, AddressOf lbl事業所提供地域_MouseMove
            AddHandler CType(画面_事業所提供地域.Controls(0), Label).MouseLeave, AddressOf lbl事業所提供地域_MouseLeave
        End If

        ' The form's region is cut to the rounded outline built from the form's own size.
        Dim frm As Form = Me.Getフォーム_クライアント

        ' Replaces the 8 set in New, so the form shape and later outline paints use corners of
        ' size 10.
        Me.mArcSize = 10
        Dim wd As System.Drawing.Drawing2D.GraphicsPath = _
            Me.make吹き出し輪郭(0, 0, frm.Width, frm.Height)
        Dim rgn As New System.Drawing.Region(wd)
        ' The form keeps the region it is given (Mono clips each paint with it).
        frm.Region = rgn
        wd.Dispose()
    End Sub
    ''' <summary>
    ''' Weekly-mode setup. It hides the calendar, disables the per-day controls and adds seven
    ''' toggle buttons in its place.
    ''' </summary>
    Public Sub InitControls_週間()
        画面_dateカレンダー.Visible = False
        If 画面_給付単位_１ヶ月 IsNot Nothing Then 画面_給付単位_１ヶ月.Enabled = False
        If 画面_給付単位_日割り IsNot Nothing Then 画面_給付単位_日割り.Enabled = False
        If 画面_cmb日割_開始日 IsNot Nothing Then 画面_cmb日割_開始日.Enabled = False
        If 画面_cmb日割_終了日 IsNot Nothing Then 画面_cmb日割_終了日.Enabled = False

        ' The buttons are 21 pixels square in one row, starting 3 pixels right of the calendar's
        ' left edge. Example: with the calendar at left 100, the buttons sit at 103, 124, … 229.
        Dim Left As Integer = 画面_dateカレンダー.Left + 3
        Dim Top As Integer = 画面_dateカレンダー.Top
        Dim Width As Integer = 21

        For ix As Integer = 1 To 7
            Dim btn As New MyButton
            Me.画面_曜日ボタン(ix) = btn
            With btn
                .Name = "btn曜日" & ix
                ._MyIs選択状態 = False
                ' Mid takes character ix of the weekday string, so button 1 is Monday and button 7
                ' Sunday. Saturday text is blue and Sunday text red.
                ._My文字列 = Mid("月火水木金土日", ix, 1)
                If "土" = ._My文字列 Then
                    ._My通常_文字色 = Color.Blue
                ElseIf "日" = ._My文字列 Then
                    ._My通常_文字色 = Color.Red
                End If
                ._My通常_表面色 = Color.FromArgb(230, 230, 230)
                ._My通常_左上枠色 = Color.FromArgb(255, 255, 255)
                ._My通常_右下枠色 = Color.FromArgb(128, 128, 128)
                ._Myボタンタイプ = en.ButtonType.トグル_ボタン動作
                .Top = Top
                .Left = Left
                .Width = Width
                .Height = Width
                Left = Left + Width
            End With
            画面_dateカレンダー.Parent.Controls.Add(btn)
            btn.BringToFront()
            ' Both press and release go to btn曜日_Click, which reads the button's new state.
            AddHandler btn._MyClick, AddressOf btn曜日_Click
            AddHandler btn._MyUnClick, AddressOf btn曜日_Click
        Next
    End Sub
    ''' <summary>
    ''' Builds a closed rounded rectangle from four corner arcs. Height is increased by mArcSize and
    ''' the bottom arcs start two sizes above it, so the bottom edge ends at the given height.
    ''' Example: width 200, height 100, size 10 gives arcs at (0,0), (190,0), (190,90) and (0,90).
    ''' The right side is placed by width alone, not left plus width.
    ''' </summary>
    Private Function make吹き出し輪郭(ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer) As System.Drawing.Drawing2D.GraphicsPath
        Dim wd As New System.Drawing.Drawing2D.GraphicsPath
        height = height + mArcSize
        wd.StartFigure()
        wd.AddArc(New System.Drawing.Rectangle(left, top, mArcSize, mArcSize), 180.0F, 90.0F)
        wd.AddArc(New System.Drawing.Rectangle(width - mArcSize, top, mArcSize, mArcSize), -90.0F, 90.0F)
        wd.AddArc(New System.Drawing.Rectangle(width - mArcSize, height - mArcSize - mArcSize, mArcSize, mArcSize), 0.0F, 90.0F)
        wd.AddArc(New System.Drawing.Rectangle(left, height - mArcSize - mArcSize, mArcSize, mArcSize), 90.0F, 90.0F)
        wd.CloseFigure()
        Return wd
    End Function
    ''' <summary>
    ''' Draws the outline one pixel inside the background on each side.
    ''' </summary>
    Private Sub base背景_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim wd As System.Drawing.Drawing2D.GraphicsPath = _
            Me.make吹き出し輪郭(1, 1, Me.画面_base背景.Width - 1 - 1, Me.画面_base背景.Height - 1 - 1)
        e.Graphics.DrawPath(Pens.Black, wd)
        wd.Dispose()
    End Sub


    ''' <summary>
    ''' While True, 初期表示_共通 still sets the controls but adds no 値ChangedSub handlers.
    ''' </summary>
    Public Property _13_Is保険区分Changing As Boolean

    ''' <summary>
    ''' Fills the form from the schedule: days, times, office name and colour, per-day options and
    ''' every option control, then selects the office in the list. The return value starts as
    ''' Cancel, so closing without OK reports Cancel.
    ''' </summary>
    Public Sub 初期表示_共通(ByRef i提供票用_日付リスト() As Boolean)
        Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.Cancel

        画面_OK_ボタン.Enabled = False

        画面_dateカレンダー._Myデフォルト年月 = Me.請求_利用者情報.請求年月_月初
        画面_dateカレンダー._Myデフォルト年月 = Nothing

        ' The caller's list marks the days (1-31) already used in the provision sheet. It is
        ' copied day by day into カレンダ_日付List.
        For ix As Integer = 1 To 31
            Me.カレンダ_日付List(ix) = i提供票用_日付リスト(ix)
        Next

        Dim sc As c請求_基本 = Me.スケジュール_請求_基本
        ' Runs before anything changes the schedule, so the saved times are the stored ones.
        Me.s_save吹き出しを開く時の元ネタスケジュールの開始終了時間()

        ' Limits the office list to the schedule's service type and refreshes it.
        Dim sType As Integer = fc.ToInt(sc.サービス種類, False)
        m事業所リスト.Is包括支援_委託先事業所指定 = False
        m事業所リスト.JigyosyoListOptionSyurui = sType
        m事業所リスト.Renew事業所リスト(True)

        If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
            '----
        Else
            ' A Date left at its default has year 1, so only a start that was actually set is
            ' marked. Period schedules also mark their end day.
            If 1 <> fc.d日付関係.西暦Y_Int(sc.サービス開始_日時) AndAlso mAdo.isNullDate(sc.サービス開始_日時) = False Then
                Me.カレンダ_日付List(fc.d日付関係.日付D_Int(sc.サービス開始_日時)) = True
                If sc.Is期間あり_スケジュール Then
                    Me.カレンダ_日付List(fc.d日付関係.日付D_Int(sc.サービス終了_日時)) = True
                End If
            End If
        End If

        画面_dateカレンダー._My選択日リスト = Me.カレンダ_日付List

        ' Period schedules show their start and end days in the day labels; other schedules show
        ' start and end times.
        If sc.Is期間あり_スケジュール Then
            If 画面_lbl開始日 IsNot Nothing Then
                If mAdo.isNullDate(sc.サービス開始_日時) Then
                    画面_lbl開始日._My文字列 = ""
                Else
                    画面_lbl開始日._My文字列 = fc.d日付関係.日付D(sc.サービス開始_日時)
                End If
                If mAdo.isNullDate(sc.サービス終了_日時) Then
                    画面_lbl終了日._My文字列 = ""
                Else
                    画面_lbl終了日._My文字列 = fc.d日付関係.日付D(sc.サービス終了_日時)
                End If
            End If
        Else
            Dim d終了時間 As Date = sc.サービス終了_日時
            Me.画面_text開始時間.Text = fc.d日付関係.時間HM(sc.サービス開始_日時, False)
            Me.画面_text終了時間.Text = fc.d日付関係.時間HM(d終了時間, False)
            If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                ' Weekly mode with no weekday given: a start or end of 00:00 counts as no time,
                ' and both boxes are blanked.
                If Me.週間データ用_曜日 = "" Then
                    If "00:00" = fc.d日付関係.時間HM(sc.サービス開始_日時, False) OrElse _
                        "00:00" = fc.d日付関係.時間HM(sc.サービス終了_日時, False) Then
                        画面_text開始時間.Text = ""
                        画面_text終了時間.Text = ""
                    End If
                End If
            Else
                ' Monthly mode: both boxes are blanked when the start date is missing or both
                ' times are 00:00.
                If mAdo.isNullDate(sc.サービス開始_日時) OrElse _
                    ("00:00" = fc.d日付関係.時間HM(sc.サービス開始_日時, False) AndAlso "00:00" = fc.d日付関係.時間HM(sc.サービス終了_日時, False)) Then
                    画面_text開始時間.Text = ""
                    画面_text終了時間.Text = ""
                End If
            End If

        End If
        ' Skipped for an empty office name and for service type 99.
        Dim 事業所Key As String = sc.サービス種類用_事業所名
        If "" <> sc.サービス種類用_事業所名 AndAlso _
            99 <> fc.ToInt(sc.サービス種類, False) Then
            Dim 事業所名_ As String

            ' In service-provision mode the schedule must carry the own office key registered for
            ' its service type. A different key is logged and replaced. If the lookup returns an
            ' office with another key, the mismatch is logged and shown, and the returned office
            ' is used anyway.
            If fc.Isサービス提供モード Then
                '自社の場合は必ず （現事業所KeyのFK_事業所）＝（サービス種類別自社FK_事業所） をセット
                事業所名_ = mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(sc.サービス種類, False))
                If sc.FK_事業所 <> 事業所名_ Then
                    Dim Msg As String = "現在のFK_事業所番号 " & sc.FK_事業所 & " " & sc.サービス種類用_事業所名 & " を<" & 事業所名_ & ">に再設定します"
                    Call PropLog.SqlLogPut(Msg, True)

                    Me.m選択事業所 = mCashManager.Get_サービス事業所情報_PK_Key(事業所名_)
                    If Me.m選択事業所.PK_サービス事業者 <> 事業所名_ Then
                        Msg = "事業所情報の取得不可 <" & 事業所名_ & "> Err[" & _
                            Me.m選択事業所.PK_サービス事業者 & " " & Me.m選択事業所.GetKobetuMeisyo(fc.ToInt(sc.サービス種類, False)) & "]"
                        Call PropLog.SqlLogPut(Msg, True)
                        MsgBox(Msg)
                    End If
                    sc.FK_事業所 = Me.m選択事業所.PK_サービス事業者
                    sc.サービス種類用_事業所名 = Me.m選択事業所.GetKobetuMeisyo(fc.ToInt(sc.サービス種類, False))
                End If
            End If

            Me.画面_lbl事業所名称.Text = sc.サービス種類用_事業所名

            ' Debug setting only. It compares the schedule's office with a key held for
            ' investigation and, on a mismatch, logs and shows the cached offices whose key equals
            ' that key or whose name equals the schedule's office name.
            If PropIni.IsDebug_神奈川ケアさま Then
                If fc.Isサービス提供モード Then
                    If "" <> m神奈川ケアさま調査用.神奈川ケアさまFK_事業所 AndAlso My.Computer.Keyboard.ShiftKeyDown Then
                        Dim Msg As String = "神奈川ケアさま<30>：現在のFK_事業所番号 " & sc.FK_事業所 & " " & sc.サービス種類用_事業所名
                        Call PropLog.SqlLogPut(Msg, True)
                        MsgBox(Msg)
                    End If

                    If "" <> m神奈川ケアさま調査用.神奈川ケアさまFK_事業所 AndAlso _
                        (m神奈川ケアさま調査用.神奈川ケアさまFK_事業所 <> sc.FK_事業所 OrElse "1400000000" <> Mid(sc.FK_事業所, 1, 10) OrElse 0 = InStr(sc.サービス種類用_事業所名, "selmelix")) Then
                        Dim Msg As String = "神奈川ケアさま<3>:自社の事業所情報が違います" & vbCr & _
                            " org:" & m神奈川ケアさま調査用.神奈川ケアさまFK_事業所 & " sel:" & mFirstCare_共通情報.Selected事業所Key & vbCr & _
                            " sd:" & sc.FK_事業所 & " 名称:" & sc.サービス種類用_事業所名
                        ' Nothing entries in the cache are skipped.
                        For ix As Integer = 0 To mCashManager.mJigyosyoJoho_V2.Length - 1
                            If mCashManager.mJigyosyoJoho_V2(ix) Is Nothing Then Continue For
                            If mCashManager.mJigyosyoJoho_V2(ix).PK_サービス事業者 = m神奈川ケアさま調査用.神奈川ケアさまFK_事業所 Then
                                Msg = Msg & vbCr & vbCr & "==Cash Idx:" & ix & " Key:" & m神奈川ケアさま調査用.神奈川ケアさまFK_事業所 & " " & _
                                    mCashManager.mJigyosyoJoho_V2(ix).GetKobetuMeisyo(11) & " 更新キー:" & mCashManager.mJigyosyoJoho_V2(ix).更新キー
                            End If
                            If mCashManager.mJigyosyoJoho_V2(ix).名称 = 事業所Key OrElse mCashManager.mJigyosyoJoho_V2(ix).GetKobetuMeisyo(11) = 事業所Key Then
                                Msg = Msg & vbCr & vbCr & "<>Cash Idx:" & ix & " Key:" & mCashManager.mJigyosyoJoho_V2(ix).PK_サービス事業者 & " " & _
                                        mCashManager.mJigyosyoJoho_V2(ix).GetKobetuMeisyo(11) & " 更新キー:" & mCashManager.mJigyosyoJoho_V2(ix).更新キー
                            End If
                        Next
                        Call PropLog.SqlLogPut(Msg, True)
                        MsgBox(Msg)
                    End If
                End If
            End If
        End If
        ' The stored error message is shown, and units are calculated only when there is none.
        Me.画面_lblMsg.Text = sc.ErrMsg
        If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
            If "" <> Me.週間データ用_曜日 Then
                Me.btn曜日_Click処理(Me.週間データ用_曜日, True)
                For Each b As MyButton In Me.画面_曜日ボタン
                    If b Is Nothing Then Continue For
                    If b._My文字列 = Mid(Me.週間データ用_曜日, 1, 1) Then
                        b._MyIs選択状態 = True
                        Exit For
                    End If
                Next
                Me.カレンダ_日付List = Me.画面_dateカレンダー._My選択日リスト
            End If
        End If

        Me.画面_lbl単位数.Text = ""

        If sc.ErrMsg = "" Then
            Me.クライアントForm_Show単位数(sc)
        End If

        ' The office name turns dark red while no office is set, or for type 99 without a
        ' non-insured code; otherwise it is blue.
        If "" = sc.FK_事業所 OrElse (99 = fc.ToInt(sc.サービス種類, False) AndAlso "" = sc.保険外コード) Then
            Me.画面_lbl事業所名称.ForeColor = Color.FromArgb(192, 0, 0)
        Else
            Me.画面_lbl事業所名称.ForeColor = Color.Blue
        End If


        ' Monthly per-day schedules select the per-day radio. A stored start day of 99 blanks both
        ' combos; otherwise the combo index equals the stored day.
        If データ_週間or月間 = en.吹き出し_週間or月間.月間 Then
            If Me.画面_給付単位_１ヶ月 IsNot Nothing Then
                If sc.Is日割タイプ Then
                    Me.画面_給付単位_日割り.Checked = True
                    If 99 = sc.日割_サービス開始日付 Then
                        Me.画面_cmb日割_開始日.SelectedIndex = 0
                        Me.画面_cmb日割_終了日.SelectedIndex = 0
                    Else
                        画面_cmb日割_開始日.SelectedIndex = mAdo.Null2Int(sc.日割_サービス開始日付)
                        ' An end day past the list is clamped. Example: 31 in a 30-day month
                        ' (items 0-30) selects index 30.
                        If mAdo.Null2Int(sc.日割_サービス終了日付) < 画面_cmb日割_終了日.Items.Count Then
                            画面_cmb日割_終了日.SelectedIndex = mAdo.Null2Int(sc.日割_サービス終了日付)
                        Else
                            画面_cmb日割_終了日.SelectedIndex = 画面_cmb日割_終了日.Items.Count - 1
                        End If
                    End If
                Else
                    Me.画面_給付単位_１ヶ月.Checked = True
                End If
            End If
        Else
            ' Weekly mode always shows whole-month payment.
            If Me.画面_給付単位_１ヶ月 IsNot Nothing Then
                Me.画面_給付単位_１ヶ月.Checked = True
            End If
        End If

        Me.Is自社スケジュール = False
        ' With an office already set, its defaults are loaded and applied first. The blocks below
        ' then overwrite the controls from the schedule's stored values.
        If "" <> スケジュール_請求_基本.FK_事業所 Then
            Me.m選択事業所 = mCashManager.Get_サービス事業所情報_PK_Key(スケジュール_請求_基本.FK_事業所)
            Me.事業所選択後の共通の事業所情報セット()
            If スケジュール_請求_基本.FK_事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(sc.サービス種類, False)) Then
                Me.Is自社スケジュール = False
            End If
        End If

        If PropIni.IsDebug_提供_加減算設定画面を保留 Then Me.Is自社スケジュール = False

        ' Codes map by leading number: 1 or less is none, 2 Ⅰ1, 3 Ⅰ2, 4 Ⅰ3, 5 Ⅱ. A handler is
        ' added only when _13_Is保険区分Changing is False, and each added handler runs 値ChangedSub
        ' once per change.
        If 画面_選択的サービス複数実施加算_なし IsNot Nothing Then
            画面_選択的サービス複数実施加算_なし.Checked = ( _
                1 >= fc.ToInt(sc.対象_XX_通所_選択的サービス複数実施加算, False))
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_選択的サービス複数実施加算_なし.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If
        If 画面_選択的サービス複数実施加算_Ⅰ１ IsNot Nothing Then
            画面_選択的サービス複数実施加算_Ⅰ１.Checked = ( _
                2 = fc.ToInt(sc.対象_XX_通所_選択的サービス複数実施加算, False))
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_選択的サービス複数実施加算_Ⅰ１.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If
        If 画面_選択的サービス複数実施加算_Ⅰ２ IsNot Nothing Then
            画面_選択的サービス複数実施加算_Ⅰ２.Checked = ( _
                3 = fc.ToInt(sc.対象_XX_通所_選択的サービス複数実施加算, False))
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_選択的サービス複数実施加算_Ⅰ２.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If
        If 画面_選択的サービス複数実施加算_Ⅰ３ IsNot Nothing Then
            画面_選択的サービス複数実施加算_Ⅰ３.Checked = ( _
                4 = fc.ToInt(sc.対象_XX_通所_選択的サービス複数実施加算, False))
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_選択的サービス複数実施加算_Ⅰ３.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If
        If 画面_選択的サービス複数実施加算_Ⅱ IsNot Nothing Then
            画面_選択的サービス複数実施加算_Ⅱ.Checked = ( _
                5 = fc.ToInt(sc.対象_XX_通所_選択的サービス複数実施加算, False))
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_選択的サービス複数実施加算_Ⅱ.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If
        ' Same-building and day-service transport reductions are read from the schedule's Boolean
        ' fields.
        If 画面_同一建物居住減算 IsNot Nothing Then
            画面_同一建物居住減算.Checked = sc.Is同一建物居住減算
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_同一建物居住減算.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If

        If 画面_通所_送迎減算 IsNot Nothing Then
            画面_通所_送迎減算.Checked = sc.Is通所_送迎減算
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_通所_送迎減算.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If

        ' 1 is none, 2 Ⅰ, 3 Ⅱ, 4 Ⅲ. These buttons are disabled when Is自社スケジュール is True.
        If 画面_介護職員処遇改善加算_なし IsNot Nothing Then
            画面_介護職員処遇改善加算_なし.Checked = (1 = fc.ToInt(sc.対象_XX_介護職員処遇改善加算, False))
            画面_介護職員処遇改善加算_なし.Enabled = Not Me.Is自社スケジュール
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_介護職員処遇改善加算_なし.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If
        If 画面_介護職員処遇改善加算_Ⅰ IsNot Nothing Then
            画面_介護職員処遇改善加算_Ⅰ.Checked = (2 = fc.ToInt(sc.対象_XX_介護職員処遇改善加算, False))
            画面_介護職員処遇改善加算_Ⅰ.Enabled = Not Me.Is自社スケジュール
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_介護職員処遇改善加算_Ⅰ.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If
        If 画面_介護職員処遇改善加算_Ⅱ IsNot Nothing Then
            画面_介護職員処遇改善加算_Ⅱ.Checked = (3 = fc.ToInt(sc.対象_XX_介護職員処遇改善加算, False))
            画面_介護職員処遇改善加算_Ⅱ.Enabled = Not Me.Is自社スケジュール
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_介護職員処遇改善加算_Ⅱ.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If
        If 画面_介護職員処遇改善加算_Ⅲ IsNot Nothing Then
            画面_介護職員処遇改善加算_Ⅲ.Checked = (4 = fc.ToInt(sc.対象_XX_介護職員処遇改善加算, False))
            画面_介護職員処遇改善加算_Ⅲ.Enabled = Not Me.Is自社スケジュール
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_介護職員処遇改善加算_Ⅲ.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If

        ' The single-checkbox form is ticked for code 2. The radio form maps 1 to none, 2 to Ⅰ, 3
        ' to Ⅱ and 4 to Ⅲ.
        If 画面_サービス提供強化加算 IsNot Nothing Then
            画面_サービス提供強化加算.Checked = (2 = fc.ToInt(sc.対象_XX_サービス提供体制強化, False))
            '------------------------------------------------------------------------------
            画面_サービス提供強化加算.Enabled = Not Me.Is自社スケジュール
            '------------------------------------------------------------------------------
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_サービス提供強化加算.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If
        If 画面_サービス提供強化加算_なし IsNot Nothing Then
            画面_サービス提供強化加算_なし.Checked = (1 = fc.ToInt(sc.対象_XX_サービス提供体制強化, False))
            '------------------------------------------------------------------------------
            画面_サービス提供強化加算_なし.Enabled = Not Me.Is自社スケジュール
            '------------------------------------------------------------------------------
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_サービス提供強化加算_なし.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If
        If 画面_サービス提供強化加算_Ⅰ IsNot Nothing Then
            画面_サービス提供強化加算_Ⅰ.Checked = (2 = fc.ToInt(sc.対象_XX_サービス提供体制強化, False))
            '------------------------------------------------------------------------------
            画面_サービス提供強化加算_Ⅰ.Enabled = Not Me.Is自社スケジュール
            '------------------------------------------------------------------------------
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_サービス提供強化加算_Ⅰ.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If
        If 画面_サービス提供強化加算_Ⅱ IsNot Nothing Then
            画面_サービス提供強化加算_Ⅱ.Checked = (3 = fc.ToInt(sc.対象_XX_サービス提供体制強化, False))
            '------------------------------------------------------------------------------
            画面_サービス提供強化加算_Ⅱ.Enabled = Not Me.Is自社スケジュール
            '------------------------------------------------------------------------------
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_サービス提供強化加算_Ⅱ.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If
        If 画面_サービス提供強化加算_Ⅲ IsNot Nothing Then
            画面_サービス提供強化加算_Ⅲ.Checked = (4 = fc.ToInt(sc.対象_XX_サービス提供体制強化, False))
            '------------------------------------------------------------------------------
            画面_サービス提供強化加算_Ⅲ.Enabled = Not Me.Is自社スケジュール
            '------------------------------------------------------------------------------
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_サービス提供強化加算_Ⅲ.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If

        ' When the office already appears among the schedule's offices, membership in the
        ' mountain-area office list decides. Otherwise the schedule's own code decides, where 2
        ' means it applies.
        If 画面_中山間地域事業所 IsNot Nothing Then
            If Is既存スケジュール内に存在する(sc.FK_事業所) Then
                画面_中山間地域事業所.Checked = Isチェック用リストに存在する(チェック用中山間地域事業所リスト, sc.FK_事業所)
            Else
                画面_中山間地域事業所.Checked = (2 = fc.ToInt(sc.対象_XX_中山間地域事業所, False))
            End If
            '------------------------------------------------------------------------------
            画面_中山間地域事業所.Enabled = Not Me.Is自社スケジュール
            '------------------------------------------------------------------------------
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_中山間地域事業所.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If
        ' Same rule as above, using the mountain-area user list.
        If 画面_中山間地域利用者 IsNot Nothing Then
            If Is既存スケジュール内に存在する(sc.FK_事業所) Then
                画面_中山間地域利用者.Checked = Isチェック用リストに存在する(チェック用中山間地域利用者リスト, sc.FK_事業所)
            Else
                画面_中山間地域利用者.Checked = (2 = fc.ToInt(sc.対象_XX_中山間地域利用者, False))
            End If
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_中山間地域利用者.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If

        ' Code 2 means the add-on applies.
        If 画面_若年性認知症利用者受入加算 IsNot Nothing Then
            画面_若年性認知症利用者受入加算.Checked = (2 = fc.ToInt(sc.対象_XX_若年性認知症利用者受入加算, False))
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_若年性認知症利用者受入加算.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If

        ' なし is set first. Setting another button later moves the selection when the buttons share
        ' a container, so なし stays only when the stored text matches neither 職員欠員 nor 定員超過.
        If 画面_減算指定_なし IsNot Nothing Then
            画面_減算指定_なし.Checked = True
            画面_減算指定_職員欠員.Checked = ("職員欠員" = sc.対象_XX_減算指定)
            画面_減算指定_定員超過.Checked = ("定員超過" = sc.対象_XX_減算指定)

            画面_減算指定_なし.Enabled = Not Me.Is自社スケジュール
            画面_減算指定_職員欠員.Enabled = Not Me.Is自社スケジュール
            画面_減算指定_定員超過.Enabled = Not Me.Is自社スケジュール
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_減算指定_なし.CheckedChanged, AddressOf 値ChangedSub
                AddHandler 画面_減算指定_職員欠員.CheckedChanged, AddressOf 値ChangedSub
                AddHandler 画面_減算指定_定員超過.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If

        '短期系
        If 画面_短期_居住の種類 IsNot Nothing Then
            ' Four residence types in a fixed order, so SelectedIndex is the code minus 1. Code 3
            ' selects index 2. Code 0, for a non-short-stay class or empty text, gives −1, which
            ' means no selection.
            With 画面_短期_居住の種類.Items
                .Clear()
                .Add(New cComboData("1.従来型個室", "1.従来型個室"))
                .Add(New cComboData("2.多床室", "2.多床室"))
                .Add(New cComboData("3.ユニット型個室", "3.ユニット型個室"))
                .Add(New cComboData("4.ユニット型準個室", "4.ユニット型準個室"))
            End With
            Dim イエンム_戻り値 As Integer = 0
            ' Each short-stay class is tested in turn, and only the one that matches replaces the
            ' default 0.
            If TypeOf sc Is c月間スケジュール21_短期生活 Then イエンム_戻り値 = fc.ToInt(CType(sc, c月間スケジュール21_短期生活).居住の種類, False)
            If TypeOf sc Is c月間スケジュール23_短期医療 Then イエンム_戻り値 = fc.ToInt(CType(sc, c月間スケジュール23_短期医療).居住の種類, False)
            If TypeOf sc Is c月間スケジュール24_予防短期生活 Then イエンム_戻り値 = fc.ToInt(CType(sc, c月間スケジュール24_予防短期生活).居住の種類, False)
            If TypeOf sc Is c月間スケジュール26_予防短期医療 Then イエンム_戻り値 = fc.ToInt(CType(sc, c月間スケジュール26_予防短期医療).居住の種類, False)
            If TypeOf sc Is cNew月間スケジュール22_短期老健 Then イエンム_戻り値 = fc.ToInt(CType(sc, cNew月間スケジュール22_短期老健).居住の種類, False)
            If TypeOf sc Is cNew月間スケジュール25_予防短期老健 Then イエンム_戻り値 = fc.ToInt(CType(sc, cNew月間スケジュール25_予防短期老健).居住の種類, False)

            画面_短期_居住の種類.SelectedIndex = イエンム_戻り値 - 1
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_短期_居住の種類.SelectedIndexChanged, AddressOf 値ChangedSub
            End If
        End If
        ' A stored text beginning 2 means pickup only, 3 drop-off only and 4 both ways; anything
        ' else leaves なし.
        If 画面_送迎加算_なし IsNot Nothing Then
            Dim イエンム_戻り値 As String = "1.なし"
            If TypeOf sc Is c月間スケジュール21_短期生活 Then イエンム_戻り値 = CType(sc, c月間スケジュール21_短期生活).送迎
            If TypeOf sc Is c月間スケジュール23_短期医療 Then イエンム_戻り値 = CType(sc, c月間スケジュール23_短期医療).送迎
            If TypeOf sc Is c月間スケジュール24_予防短期生活 Then イエンム_戻り値 = CType(sc, c月間スケジュール24_予防短期生活).送迎
            If TypeOf sc Is c月間スケジュール26_予防短期医療 Then イエンム_戻り値 = CType(sc, c月間スケジュール26_予防短期医療).送迎
            If TypeOf sc Is cNew月間スケジュール22_短期老健 Then イエンム_戻り値 = CType(sc, cNew月間スケジュール22_短期老健).送迎
            If TypeOf sc Is cNew月間スケジュール25_予防短期老健 Then イエンム_戻り値 = CType(sc, cNew月間スケジュール25_予防短期老健).送迎

            画面_送迎加算_なし.Checked = True
            画面_送迎加算_迎えのみ.Checked = ("2" = Mid(イエンム_戻り値, 1, 1))
            画面_送迎加算_送りのみ.Checked = ("3" = Mid(イエンム_戻り値, 1, 1))
            画面_送迎加算_送迎.Checked = ("4" = Mid(イエンム_戻り値, 1, 1))
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_送迎加算_なし.CheckedChanged, AddressOf 値ChangedSub
                AddHandler 画面_送迎加算_迎えのみ.CheckedChanged, AddressOf 値ChangedSub
                AddHandler 画面_送迎加算_送りのみ.CheckedChanged, AddressOf 値ChangedSub
                AddHandler 画面_送迎加算_送迎.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If
        ' The leading character "2" means the add-on applies; the default text leaves it off.
        If 画面_短期_療養食加算 IsNot Nothing Then
            Dim イエンム_戻り値 As String = "1.非該当"
            If TypeOf sc Is c月間スケジュール21_短期生活 Then イエンム_戻り値 = CType(sc, c月間スケジュール21_短期生活).療養食
            If TypeOf sc Is c月間スケジュール23_短期医療 Then イエンム_戻り値 = CType(sc, c月間スケジュール23_短期医療).療養食
            If TypeOf sc Is c月間スケジュール24_予防短期生活 Then イエンム_戻り値 = CType(sc, c月間スケジュール24_予防短期生活).療養食
            If TypeOf sc Is c月間スケジュール26_予防短期医療 Then イエンム_戻り値 = CType(sc, c月間スケジュール26_予防短期医療).療養食
            If TypeOf sc Is cNew月間スケジュール22_短期老健 Then イエンム_戻り値 = CType(sc, cNew月間スケジュール22_短期老健).療養食
            If TypeOf sc Is cNew月間スケジュール25_予防短期老健 Then イエンム_戻り値 = CType(sc, cNew月間スケジュール25_予防短期老健).療養食
            画面_短期_療養食加算.Checked = ("2" = Mid(イエンム_戻り値, 1, 1))
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_短期_療養食加算.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If

        ' This group also covers the group-home and specified-facility short-stay classes.
        If 画面_短期_30日超スケジュール IsNot Nothing Then
            Dim イエンム_戻り値 As String = "1.非該当"
            If TypeOf sc Is c月間スケジュール21_短期生活 Then イエンム_戻り値 = CType(sc, c月間スケジュール21_短期生活).有無_30日超過
            If TypeOf sc Is c月間スケジュール23_短期医療 Then イエンム_戻り値 = CType(sc, c月間スケジュール23_短期医療).有無_30日超過
            If TypeOf sc Is c月間スケジュール24_予防短期生活 Then イエンム_戻り値 = CType(sc, c月間スケジュール24_予防短期生活).有無_30日超過
            If TypeOf sc Is c月間スケジュール26_予防短期医療 Then イエンム_戻り値 = CType(sc, c月間スケジュール26_予防短期医療).有無_30日超過
            If TypeOf sc Is c月間スケジュール38_GH短期 Then イエンム_戻り値 = CType(sc, c月間スケジュール38_GH短期).有無_30日超過
            If TypeOf sc Is c月間スケジュール39_予防GH短期 Then イエンム_戻り値 = CType(sc, c月間スケジュール39_予防GH短期).有無_30日超過
            If TypeOf sc Is c月間スケジュール27_特定施設短期 Then イエンム_戻り値 = CType(sc, c月間スケジュール27_特定施設短期).有無_30日超過
            If TypeOf sc Is cNew月間スケジュール22_短期老健 Then イエンム_戻り値 = CType(sc, cNew月間スケジュール22_短期老健).有無_30日超過
            If TypeOf sc Is cNew月間スケジュール25_予防短期老健 Then イエンム_戻り値 = CType(sc, cNew月間スケジュール25_予防短期老健).有無_30日超過
            画面_短期_30日超スケジュール.Checked = ("2" = Mid(イエンム_戻り値, 1, 1))
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_短期_30日超スケジュール.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If
        If 画面_短期_ユニットケア未体制 IsNot Nothing Then
            Dim イエンム_戻り値 As String = "1.非該当"
            If TypeOf sc Is c月間スケジュール21_短期生活 Then イエンム_戻り値 = CType(sc, c月間スケジュール21_短期生活).ユニットケア体制未整備
            If TypeOf sc Is c月間スケジュール23_短期医療 Then イエンム_戻り値 = CType(sc, c月間スケジュール23_短期医療).ユニットケア体制未整備
            If TypeOf sc Is c月間スケジュール24_予防短期生活 Then イエンム_戻り値 = CType(sc, c月間スケジュール24_予防短期生活).ユニットケア体制未整備
            If TypeOf sc Is c月間スケジュール26_予防短期医療 Then イエンム_戻り値 = CType(sc, c月間スケジュール26_予防短期医療).ユニットケア体制未整備
            If TypeOf sc Is cNew月間スケジュール22_短期老健 Then イエンム_戻り値 = CType(sc, cNew月間スケジュール22_短期老健).ユニットケア体制未整備
            If TypeOf sc Is cNew月間スケジュール25_予防短期老健 Then イエンム_戻り値 = CType(sc, cNew月間スケジュール25_予防短期老健).ユニットケア体制未整備
            画面_短期_ユニットケア未体制.Checked = ("2" = Mid(イエンム_戻り値, 1, 1))
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_短期_ユニットケア未体制.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If

        If 画面_短期_認知症緊急対応加算 IsNot Nothing Then
            Dim イエンム_戻り値 As String = "1.なし"
            If TypeOf sc Is c月間スケジュール21_短期生活 Then イエンム_戻り値 = CType(sc, c月間スケジュール21_短期生活).認知症行動心理症状緊急対応
            If TypeOf sc Is c月間スケジュール23_短期医療 Then イエンム_戻り値 = CType(sc, c月間スケジュール23_短期医療).認知症行動心理症状緊急対応
            If TypeOf sc Is c月間スケジュール24_予防短期生活 Then イエンム_戻り値 = CType(sc, c月間スケジュール24_予防短期生活).認知症行動心理症状緊急対応
            If TypeOf sc Is c月間スケジュール26_予防短期医療 Then イエンム_戻り値 = CType(sc, c月間スケジュール26_予防短期医療).認知症行動心理症状緊急対応
            If TypeOf sc Is c月間スケジュール38_GH短期 Then イエンム_戻り値 = CType(sc, c月間スケジュール38_GH短期).認知症行動心理症状緊急対応
            If TypeOf sc Is c月間スケジュール39_予防GH短期 Then イエンム_戻り値 = CType(sc, c月間スケジュール39_予防GH短期).認知症行動心理症状緊急対応
            If TypeOf sc Is cNew月間スケジュール22_短期老健 Then イエンム_戻り値 = CType(sc, cNew月間スケジュール22_短期老健).認知症行動心理症状緊急対応
            If TypeOf sc Is cNew月間スケジュール25_予防短期老健 Then イエンム_戻り値 = CType(sc, cNew月間スケジュール25_予防短期老健).認知症行動心理症状緊急対応
            画面_短期_認知症緊急対応加算.Checked = ("2" = Mid(イエンム_戻り値, 1, 1))
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_短期_認知症緊急対応加算.CheckedChanged, AddressOf 値ChangedSub
            End If
        End If
        ' Decoding: leading 2 without "加算" or leading 5 gives 減算型. 基準型 is set for any text not
        ' starting with 2. Example: "3.加算型Ⅱ" sets 基準型 first, and the 加算型Ⅱ line below takes the
        ' selection when the buttons share a container.
        If 画面_短期_夜勤職員の勤務条件_基準型 IsNot Nothing Then
            Dim イエンム_戻り値 As String = "1.基準型"
            If TypeOf sc Is c月間スケジュール21_短期生活 Then イエンム_戻り値 = CType(sc, c月間スケジュール21_短期生活).夜勤勤務条件基準外
            If TypeOf sc Is c月間スケジュール23_短期医療 Then イエンム_戻り値 = CType(sc, c月間スケジュール23_短期医療).夜勤勤務条件基準外
            If TypeOf sc Is c月間スケジュール24_予防短期生活 Then イエンム_戻り値 = CType(sc, c月間スケジュール24_予防短期生活).夜勤勤務条件基準外
            If TypeOf sc Is c月間スケジュール26_予防短期医療 Then イエンム_戻り値 = CType(sc, c月間スケジュール26_予防短期医療).夜勤勤務条件基準外
            If TypeOf sc Is c月間スケジュール38_GH短期 Then イエンム_戻り値 = CType(sc, c月間スケジュール38_GH短期).夜勤勤務条件基準外
            If TypeOf sc Is c月間スケジュール39_予防GH短期 Then イエンム_戻り値 = CType(sc, c月間スケジュール39_予防GH短期).夜勤勤務条件基準外
            If TypeOf sc Is cNew月間スケジュール22_短期老健 Then イエンム_戻り値 = CType(sc, cNew月間スケジュール22_短期老健).夜勤勤務条件基準外
            If TypeOf sc Is cNew月間スケジュール25_予防短期老健 Then イエンム_戻り値 = CType(sc, cNew月間スケジュール25_予防短期老健).夜勤勤務条件基準外
            画面_短期_夜勤職員の勤務条件_基準型.Checked = Not ("2" = Mid(イエンム_戻り値, 1, 1))
            画面_短期_夜勤職員の勤務条件_減算型.Checked = ("2" = Mid(イエンム_戻り値, 1, 1) AndAlso _
                                                    (InStr(イエンム_戻り値, "加算") = 0)) OrElse _
                                                    ("5" = Mid(イエンム_戻り値, 1, 1))
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_短期_夜勤職員の勤務条件_基準型.CheckedChanged, AddressOf 値ChangedSub
                AddHandler 画面_短期_夜勤職員の勤務条件_減算型.CheckedChanged, AddressOf 値ChangedSub
            End If

            ' Leading 2 with "加算" gives 加算型Ⅰ, 3 gives Ⅱ, 6 gives Ⅲ and 4 gives Ⅳ.
            If 画面_短期_夜勤職員の勤務条件_加算型Ⅰ IsNot Nothing Then
                画面_短期_夜勤職員の勤務条件_加算型Ⅰ.Checked = ("2" = Mid(イエンム_戻り値, 1, 1) AndAlso _
                                                            (0 < InStr(イエンム_戻り値, "加算")))
                画面_短期_夜勤職員の勤務条件_加算型Ⅱ.Checked = ("3" = Mid(イエンム_戻り値, 1, 1))
                画面_短期_夜勤職員の勤務条件_加算型Ⅲ.Checked = ("6" = Mid(イエンム_戻り値, 1, 1))
                画面_短期_夜勤職員の勤務条件_加算型Ⅳ.Checked = ("4" = Mid(イエンム_戻り値, 1, 1))
                If _13_Is保険区分Changing Then
                Else
                    AddHandler 画面_短期_夜勤職員の勤務条件_加算型Ⅰ.CheckedChanged, AddressOf 値ChangedSub
                    AddHandler 画面_短期_夜勤職員の勤務条件_加算型Ⅱ.CheckedChanged, AddressOf 値ChangedSub
                    AddHandler 画面_短期_夜勤職員の勤務条件_加算型Ⅲ.CheckedChanged, AddressOf 値ChangedSub
                    AddHandler 画面_短期_夜勤職員の勤務条件_加算型Ⅳ.CheckedChanged, AddressOf 値ChangedSub
                End If
            End If

        End If
        ' Read only from three short-stay classes. The checkbox is hidden for service type 24.
        If 画面_短期_夜勤職員配置加算 IsNot Nothing Then
            Dim イエンム_戻り値 As String = "1.なし"
            If TypeOf sc Is c月間スケジュール21_短期生活 Then イエンム_戻り値 = CType(sc, c月間スケジュール21_短期生活).夜勤職員配置加算
            If TypeOf sc Is cNew月間スケジュール22_短期老健 Then イエンム_戻り値 = CType(sc, cNew月間スケジュール22_短期老健).夜勤職員配置加算
            If TypeOf sc Is cNew月間スケジュール25_予防短期老健 Then イエンム_戻り値 = CType(sc, cNew月間スケジュール25_予防短期老健).夜勤職員配置加算
            画面_短期_夜勤職員配置加算.Checked = ("2" = Mid(イエンム_戻り値, 1, 1))
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_短期_夜勤職員配置加算.CheckedChanged, AddressOf 値ChangedSub
            End If
            画面_短期_夜勤職員配置加算.Visible = Not (24 = fc.ToInt(Me.スケジュール_請求_基本.サービス種類, False))
        End If


        ' The integer fc.ToInt gives for the stored value selects the band: 4, 6 or 8. Any value
        ' of 4 or more ticks the day-return checkbox.
        If 画面_短期_日帰りショート IsNot Nothing Then
            Dim イエンム_戻り値 As String = "1.非該当"
            If TypeOf sc Is c月間スケジュール23_短期医療 Then イエンム_戻り値 = CType(sc, c月間スケジュール23_短期医療).有無_日帰りショート
            If TypeOf sc Is cNew月間スケジュール22_短期老健 Then イエンム_戻り値 = CType(sc, cNew月間スケジュール22_短期老健).有無_日帰りショート
            画面_短期_日帰りショート.Checked = (4 <= fc.ToInt(イエンム_戻り値, False))

            画面_短期_日帰り_4H未満.Checked = (4 = fc.ToInt(イエンム_戻り値, False))
            画面_短期_日帰り_6H未満.Checked = (6 = fc.ToInt(イエンム_戻り値, False))
            画面_短期_日帰り_8H未満.Checked = (8 = fc.ToInt(イエンム_戻り値, False))
            If _13_Is保険区分Changing Then
            Else
                AddHandler 画面_短期_日帰りショート.CheckedChanged, AddressOf 値ChangedSub
                AddHandler 画面_短期_日帰り_4H未満.CheckedChanged, AddressOf 値ChangedSub
                AddHandler 画面_短期_日帰り_6H未満.CheckedChanged, AddressOf 値ChangedSub
                AddHandler 画面_短期_日帰り_8H未満.CheckedChanged, AddressOf 値ChangedSub
            End If

        End If

        ' The non-insured form selects its item in the non-insured list by update key. Other forms
        ' select the schedule's office with the flag set, so no office defaults are applied.
        If TypeOf Me Is c吹き出し_月間_99_保険外 Then
            Dim 保険外情報 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(CType(sc, c月間スケジュール99_保険外).保険外コード)
            m保険外サービスリスト.SelectHokengaiList(保険外情報.更新キー)
        Else
            ' The flag is cleared straight after the call.
            Me.mIs初期表示_共通処理中のため事業所デフォルトをセットしない = True
            m事業所リスト.SelectJigyosyoList(sc.FK_事業所)
            Me.mIs初期表示_共通処理中のため事業所デフォルトをセットしない = False
        End If
    End Sub
    ''' <summary>
    ''' Shared handler for every option control. It does nothing while data is being put on screen;
    ''' otherwise it warns about a difference from the office default and then copies the screen
    ''' into the schedule.
    ''' </summary>
    Private Sub 値ChangedSub(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsData2Screen処理中 Then Exit Sub
        Me.Check事業所情報_サービス提供体制や中山間地域関連(sender)
        Me.InvokeScreen2Data()
    End Sub

    ''' <summary>
    ''' Copies the screen into the schedule: start and end from the calendar and time boxes, then
    ''' each option code. The overlay label is cleared first.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        Me.mLblサービスコードと名称.Text = ""
        Me.mLblサービスコードと名称.Refresh()

        Dim sc As c請求_基本
        Dim d As Date = Nothing
        Dim d2 As Date = Nothing

        カレンダ_日付List = 画面_dateカレンダー._My選択日リスト


        '日付を求める
        Dim 選択日１ As Integer = 0
        ' The first two selected days become start and end, and a third sets has複数Day. Example:
        ' days 3 and 5 give start 3 and end 5; days 3, 5 and 7 set has複数Day.
        Dim 選択日２ As Integer = 0

        Dim has複数Day As Boolean = False
        For ix As Integer = 1 To 31
            If カレンダ_日付List(ix) Then
                If 0 = 選択日１ Then
                    選択日１ = ix
                Else
                    If 0 = 選択日２ Then
                        選択日２ = ix
                    Else
                        has複数Day = True
                    End If
                End If
            End If
        Next

        ' With no day selected, DateSerial day 0 rolls back to the last day of the previous month.
        Dim cal選択日 As Date = DateSerial(fc.d日付関係.西暦Y_Int(画面_dateカレンダー._Myデフォルト年月), fc.d日付関係.西暦M_Int(画面_dateカレンダー._Myデフォルト年月), 選択日１)

        ' Non-insured single-use schedules cover the first selected day up to 23:59.
        If スケジュール_請求_基本.Is保険外_一回単位_スケジュール Then '保険外一回単位
            d = cal選択日
            d2 = CDate(DateSerial(fc.d日付関係.西暦Y_Int(cal選択日), fc.d日付関係.西暦M_Int(cal選択日), 選択日１) & " 23:59")
        Else
            ' Period schedules, other than the small-multi initial-add-on and night-visit kinds,
            ' run to 23:59 of the second day. One selected day is both start and end.
            If Not (Me.画面_lbl開始日 Is Nothing) AndAlso _
                   Me.スケジュール_請求_基本.Is期間あり_スケジュール Then
                If スケジュール_請求_基本.Is小規模多機能_初期加算の期間_スケジュール Then
                    '月間だった　
                ElseIf スケジュール_請求_基本.Is夜間訪問_基本_スケジュール Then
                    '月間だった　

                Else
                    d = cal選択日
                    Me.画面_lbl時間間隔.Text = ""
                    ' Example: days 3 and 5 show "3", "5" and "【計3日間】". With three or more days
                    ' the labels stay blank.
                    If 0 = 選択日２ Then 選択日２ = 選択日１
                    Me.画面_lbl開始日._My文字列 = ""
                    Me.画面_lbl終了日._My文字列 = ""
                    If 選択日２ > 0 Then
                        d2 = CDate(fc.d日付関係.西暦YMD(DateSerial(fc.d日付関係.西暦Y_Int(画面_dateカレンダー._Myデフォルト年月), fc.d日付関係.西暦M_Int(画面_dateカレンダー._Myデフォルト年月), 選択日２)) & " 23:59")
                        If has複数Day = False Then
                            Me.画面_lbl開始日._My文字列 = CStr(選択日１)
                            Me.画面_lbl終了日._My文字列 = CStr(選択日２)
                            Me.画面_lbl時間間隔.Text = String.Format("【計{0}日間】", 選択日２ - 選択日１ + 1)
                        End If
                    End If

                    Me.画面_lbl開始日.Refresh()
                    Me.画面_lbl終了日.Refresh()
                End If
            Else
                ' Timed schedules put the typed times on the first selected day. Text that is not
                ' a valid time leaves Nothing. The time-span label is then refreshed.
                If 0 < 選択日１ AndAlso カレンダ_日付List(選択日１) Then
                    If スケジュール_請求_基本.Is期間あり_スケジュール Then
                    Else
                        If IsDate(Me.画面_text開始時間.Text) Then
                            d = CDate(fc.d日付関係.西暦YMD(cal選択日) & " " & Me.画面_text開始時間.Text)
                        End If
                        If IsDate(Me.画面_text終了時間.Text) Then
                            d2 = CDate(fc.d日付関係.西暦YMD(cal選択日) & " " & Me.画面_text終了時間.Text)
                        End If
                        Me.クライアントForm_XX_時間_TextChanged(Nothing, Nothing)
                    End If

                End If

            End If
        End If

        ' The schedule's start and end are overwritten even when they are Nothing.
        sc = スケジュール_請求_基本()

        With sc
            .サービス開始_日時 = d
            .サービス終了_日時 = d2

            ' Every code is reset before the controls are read. Buttons tested later override
            ' earlier ones, and each present control writes the current code into the schedule.
            Me.加算_サービス提供体制強化 = "1.なし"
            Me.加算_中山間地域事業所 = "1.非該当"
            Me.加算_中山間地域利用者 = "1.非該当"
            Me.加算_若年性認知症利用者加算 = "1.なし"
            Me.減算_減算指定 = "1.なし"
            Me.加算_選択的サービス複数実施加算 = "1.なし"
            Me.加算_介護職員処遇改善加算 = "1.なし"
            Me.加算_同一建物居住減算 = False
            Me.加算_通所_送迎減算 = False

            ' Example: with Ⅰ２ checked, the code becomes "3.加算Ⅰ２". Members tested after it are
            ' unchecked, so they write the same value again.
            If 画面_選択的サービス複数実施加算_Ⅰ１ IsNot Nothing Then
                If 画面_選択的サービス複数実施加算_Ⅰ１.Checked Then Me.加算_選択的サービス複数実施加算 = "2.加算Ⅰ１"
                .対象_XX_通所_選択的サービス複数実施加算 = Me.加算_選択的サービス複数実施加算
            End If
            If 画面_選択的サービス複数実施加算_Ⅰ２ IsNot Nothing Then
                If 画面_選択的サービス複数実施加算_Ⅰ２.Checked Then Me.加算_選択的サービス複数実施加算 = "3.加算Ⅰ２"
                .対象_XX_通所_選択的サービス複数実施加算 = Me.加算_選択的サービス複数実施加算
            End If
            If 画面_選択的サービス複数実施加算_Ⅰ３ IsNot Nothing Then
                If 画面_選択的サービス複数実施加算_Ⅰ３.Checked Then Me.加算_選択的サービス複数実施加算 = "4.加算Ⅰ３"
                .対象_XX_通所_選択的サービス複数実施加算 = Me.加算_選択的サービス複数実施加算
            End If
            If 画面_選択的サービス複数実施加算_Ⅱ IsNot Nothing Then
                If 画面_選択的サービス複数実施加算_Ⅱ.Checked Then Me.加算_選択的サービス複数実施加算 = "5.加算Ⅱ"
                .対象_XX_通所_選択的サービス複数実施加算 = Me.加算_選択的サービス複数実施加算
            End If

            ' Example: with Ⅱ checked, the code becomes "3.加算Ⅱ".
            If 画面_介護職員処遇改善加算_Ⅰ IsNot Nothing Then
                If 画面_介護職員処遇改善加算_Ⅰ.Checked Then
                    Me.加算_介護職員処遇改善加算 = "2.加算Ⅰ"
                End If
                .対象_XX_介護職員処遇改善加算 = Me.加算_介護職員処遇改善加算
            End If
            If 画面_介護職員処遇改善加算_Ⅱ IsNot Nothing Then
                If 画面_介護職員処遇改善加算_Ⅱ.Checked Then
                    Me.加算_介護職員処遇改善加算 = "3.加算Ⅱ"
                End If
                .対象_XX_介護職員処遇改善加算 = Me.加算_介護職員処遇改善加算
            End If
            If 画面_介護職員処遇改善加算_Ⅲ IsNot Nothing Then
                If 画面_介護職員処遇改善加算_Ⅲ.Checked Then
                    Me.加算_介護職員処遇改善加算 = "4.加算Ⅲ"
                End If
                .対象_XX_介護職員処遇改善加算 = Me.加算_介護職員処遇改善加算
            End If
            ' The same-building reduction is kept only in 加算_同一建物居住減算; this method writes no
            ' schedule field for it.
            If 画面_同一建物居住減算 IsNot Nothing Then
                If 画面_同一建物居住減算.Checked Then
                    Me.加算_同一建物居住減算 = True
                End If
            End If
            ' Stored as "2.あり" or "1.なし".
            If 画面_通所_送迎減算 IsNot Nothing Then
                If 画面_通所_送迎減算.Checked Then
                    Me.加算_通所_送迎減算 = True
                End If
                .対象_XX_通所_送迎減算 = CStr(IIf(加算_通所_送迎減算, "2.あり", "1.なし"))
            End If
            ' The single-checkbox form stores "2.あり"; the radio forms store "2.加算Ⅰ" to "4.加算Ⅲ".
            If 画面_サービス提供強化加算 IsNot Nothing Then
                If 画面_サービス提供強化加算.Checked Then
                    Me.加算_サービス提供体制強化 = "2.あり"
                End If
                .対象_XX_サービス提供体制強化 = Me.加算_サービス提供体制強化
            End If
            If 画面_サービス提供強化加算_Ⅰ IsNot Nothing Then
                If 画面_サービス提供強化加算_Ⅰ.Checked Then
                    Me.加算_サービス提供体制強化 = "2.加算Ⅰ"
                End If
                .対象_XX_サービス提供体制強化 = Me.加算_サービス提供体制強化
            End If
            If 画面_サービス提供強化加算_Ⅱ IsNot Nothing Then
                If 画面_サービス提供強化加算_Ⅱ.Checked Then
                    Me.加算_サービス提供体制強化 = "3.加算Ⅱ"
                End If
                .対象_XX_サービス提供体制強化 = Me.加算_サービス提供体制強化
            End If
            If 画面_サービス提供強化加算_Ⅲ IsNot Nothing Then
                If 画面_サービス提供強化加算_Ⅲ.Checked Then
                    Me.加算_サービス提供体制強化 = "4.加算Ⅲ"
                End If
                .対象_XX_サービス提供体制強化 = Me.加算_サービス提供体制強化
            End If

            ' Stored as "2.該当" when ticked and "1.非該当" otherwise.
            If 画面_中山間地域事業所 IsNot Nothing Then
                If 画面_中山間地域事業所.Checked Then
                    Me.加算_中山間地域事業所 = "2.該当"
                End If
                .対象_XX_中山間地域事業所 = Me.加算_中山間地域事業所
            End If
            If 画面_中山間地域利用者 IsNot Nothing Then
                If 画面_中山間地域利用者.Checked Then
                    Me.加算_中山間地域利用者 = "2.該当"
                End If
                .対象_XX_中山間地域利用者 = Me.加算_中山間地域利用者

            End If
            If 画面_若年性認知症利用者受入加算 IsNot Nothing Then
                If 画面_若年性認知症利用者受入加算.Checked Then
                    Me.加算_若年性認知症利用者加算 = "2.あり"
                End If
                .対象_XX_若年性認知症利用者受入加算 = Me.加算_若年性認知症利用者加算
            End If

            ' During a first office selection the code starts empty; otherwise it keeps "1.なし".
            ' 職員欠員 or 定員超過 replaces it.
            If 画面_減算指定_なし IsNot Nothing Then
                If Me.is未選択から最初の事業所情報を選択 = True Then
                    Me.減算_減算指定 = ""
                Else
                    Me.減算_減算指定 = Me.減算_減算指定
                End If
                If 画面_減算指定_職員欠員.Checked Then
                    Me.減算_減算指定 = "職員欠員"
                End If
                If 画面_減算指定_定員超過.Checked Then
                    Me.減算_減算指定 = "定員超過"
                End If
                .対象_XX_減算指定 = Me.減算_減算指定
            End If

            '短期系
            Me.加算_短期_居住の種類 = ""
            ' Short-stay codes are reset here, and each block below writes them only into the
            ' short-stay classes that have the matching field.
            Me.加算_短期_送迎 = "1.なし"
            Me.加算_短期_療養食 = "1.非該当"
            Me.加算_短期_30日超 = "1.非該当"
            Me.加算_短期_ユニットケア未整備 = "1.非該当"
            Me.加算_短期_緊急短期入所ネットワーク = "1.なし"
            Me.加算_短期_認知症緊急対応 = "1.なし"
            Me.加算_短期_夜勤職員の勤務条件 = "1.基準型"
            Me.加算_短期_夜勤職員配置 = "1.なし"
            Me.加算_短期_日帰りショート = "1.非該当"

            ' Stores the combo item's internal key, for example "3.ユニット型個室". With no item selected
            ' the code stays empty and the schedule is left unchanged.
            If 画面_短期_居住の種類 IsNot Nothing AndAlso _
                画面_短期_居住の種類.SelectedItem IsNot Nothing Then
                Me.加算_短期_居住の種類 = CType(画面_短期_居住の種類.SelectedItem, cComboData).内部キー
                If TypeOf sc Is c月間スケジュール21_短期生活 Then CType(sc, c月間スケジュール21_短期生活).居住の種類 = Me.加算_短期_居住の種類
                If TypeOf sc Is c月間スケジュール23_短期医療 Then CType(sc, c月間スケジュール23_短期医療).居住の種類 = Me.加算_短期_居住の種類
                If TypeOf sc Is c月間スケジュール24_予防短期生活 Then CType(sc, c月間スケジュール24_予防短期生活).居住の種類 = Me.加算_短期_居住の種類
                If TypeOf sc Is c月間スケジュール26_予防短期医療 Then CType(sc, c月間スケジュール26_予防短期医療).居住の種類 = Me.加算_短期_居住の種類
                If TypeOf sc Is cNew月間スケジュール22_短期老健 Then CType(sc, cNew月間スケジュール22_短期老健).居住の種類 = Me.加算_短期_居住の種類
                If TypeOf sc Is cNew月間スケジュール25_予防短期老健 Then CType(sc, cNew月間スケジュール25_予防短期老健).居住の種類 = Me.加算_短期_居住の種類
            End If
            ' Stored as "2.迎えのみ", "3.送りのみ" or "4.送迎"; otherwise "1.なし".
            If 画面_送迎加算_なし IsNot Nothing Then
                If 画面_送迎加算_迎えのみ.Checked Then Me.加算_短期_送迎 = "2.迎えのみ"
                If 画面_送迎加算_送りのみ.Checked Then Me.加算_短期_送迎 = "3.送りのみ"
                If 画面_送迎加算_送迎.Checked Then Me.加算_短期_送迎 = "4.送迎"
                If TypeOf sc Is c月間スケジュール21_短期生活 Then CType(sc, c月間スケジュール21_短期生活).送迎 = Me.加算_短期_送迎
                If TypeOf sc Is c月間スケジュール23_短期医療 Then CType(sc, c月間スケジュール23_短期医療).送迎 = Me.加算_短期_送迎
                If TypeOf sc Is c月間スケジュール24_予防短期生活 Then CType(sc, c月間スケジュール24_予防短期生活).送迎 = Me.加算_短期_送迎
                If TypeOf sc Is c月間スケジュール26_予防短期医療 Then CType(sc, c月間スケジュール26_予防短期医療).送迎 = Me.加算_短期_送迎
                If TypeOf sc Is cNew月間スケジュール22_短期老健 Then CType(sc, cNew月間スケジュール22_短期老健).送迎 = Me.加算_短期_送迎
                If TypeOf sc Is cNew月間スケジュール25_予防短期老健 Then CType(sc, cNew月間スケジュール25_予防短期老健).送迎 = Me.加算_短期_送迎
            End If
            If 画面_短期_療養食加算 IsNot Nothing Then
                If 画面_短期_療養食加算.Checked Then Me.加算_短期_療養食 = "2.該当"
                If TypeOf sc Is c月間スケジュール21_短期生活 Then CType(sc, c月間スケジュール21_短期生活).療養食 = Me.加算_短期_療養食
                If TypeOf sc Is c月間スケジュール23_短期医療 Then CType(sc, c月間スケジュール23_短期医療).療養食 = Me.加算_短期_療養食
                If TypeOf sc Is c月間スケジュール24_予防短期生活 Then CType(sc, c月間スケジュール24_予防短期生活).療養食 = Me.加算_短期_療養食
                If TypeOf sc Is c月間スケジュール26_予防短期医療 Then CType(sc, c月間スケジュール26_予防短期医療).療養食 = Me.加算_短期_療養食
                If TypeOf sc Is cNew月間スケジュール22_短期老健 Then CType(sc, cNew月間スケジュール22_短期老健).療養食 = Me.加算_短期_療養食
                If TypeOf sc Is cNew月間スケジュール25_予防短期老健 Then CType(sc, cNew月間スケジュール25_予防短期老健).療養食 = Me.加算_短期_療養食
            End If

            If 画面_短期_30日超スケジュール IsNot Nothing Then
                If 画面_短期_30日超スケジュール.Checked Then Me.加算_短期_30日超 = "2.該当"
                If TypeOf sc Is c月間スケジュール21_短期生活 Then CType(sc, c月間スケジュール21_短期生活).有無_30日超過 = Me.加算_短期_30日超
                If TypeOf sc Is c月間スケジュール23_短期医療 Then CType(sc, c月間スケジュール23_短期医療).有無_30日超過 = Me.加算_短期_30日超
                If TypeOf sc Is c月間スケジュール24_予防短期生活 Then CType(sc, c月間スケジュール24_予防短期生活).有無_30日超過 = Me.加算_短期_30日超
                If TypeOf sc Is c月間スケジュール26_予防短期医療 Then CType(sc, c月間スケジュール26_予防短期医療).有無_30日超過 = Me.加算_短期_30日超
                If TypeOf sc Is c月間スケジュール27_特定施設短期 Then CType(sc, c月間スケジュール27_特定施設短期).有無_30日超過 = Me.加算_短期_30日超
                If TypeOf sc Is c月間スケジュール38_GH短期 Then CType(sc, c月間スケジュール38_GH短期).有無_30日超過 = Me.加算_短期_30日超
                If TypeOf sc Is c月間スケジュール39_予防GH短期 Then CType(sc, c月間スケジュール39_予防GH短期).有無_30日超過 = Me.加算_短期_30日超
                If TypeOf sc Is cNew月間スケジュール22_短期老健 Then CType(sc, cNew月間スケジュール22_短期老健).有無_30日超過 = Me.加算_短期_30日超
                If TypeOf sc Is cNew月間スケジュール25_予防短期老健 Then CType(sc, cNew月間スケジュール25_予防短期老健).有無_30日超過 = Me.加算_短期_30日超
            End If
            If 画面_短期_ユニットケア未体制 IsNot Nothing Then
                If 画面_短期_ユニットケア未体制.Checked Then Me.加算_短期_ユニットケア未整備 = "2.該当"
                If TypeOf sc Is c月間スケジュール21_短期生活 Then CType(sc, c月間スケジュール21_短期生活).ユニットケア体制未整備 = Me.加算_短期_ユニットケア未整備
                If TypeOf sc Is c月間スケジュール23_短期医療 Then CType(sc, c月間スケジュール23_短期医療).ユニットケア体制未整備 = Me.加算_短期_ユニットケア未整備
                If TypeOf sc Is c月間スケジュール24_予防短期生活 Then CType(sc, c月間スケジュール24_予防短期生活).ユニットケア体制未整備 = Me.加算_短期_ユニットケア未整備
                If TypeOf sc Is c月間スケジュール26_予防短期医療 Then CType(sc, c月間スケジュール26_予防短期医療).ユニットケア体制未整備 = Me.加算_短期_ユニットケア未整備
                If TypeOf sc Is cNew月間スケジュール22_短期老健 Then CType(sc, cNew月間スケジュール22_短期老健).ユニットケア体制未整備 = Me.加算_短期_ユニットケア未整備
                If TypeOf sc Is cNew月間スケジュール25_予防短期老健 Then CType(sc, cNew月間スケジュール25_予防短期老健).ユニットケア体制未整備 = Me.加算_短期_ユニットケア未整備
            End If
            If 画面_短期_認知症緊急対応加算 IsNot Nothing Then
                If 画面_短期_認知症緊急対応加算.Checked Then Me.加算_短期_認知症緊急対応 = "2.あり"
                If TypeOf sc Is c月間スケジュール21_短期生活 Then CType(sc, c月間スケジュール21_短期生活).認知症行動心理症状緊急対応 = Me.加算_短期_認知症緊急対応
                If TypeOf sc Is c月間スケジュール23_短期医療 Then CType(sc, c月間スケジュール23_短期医療).認知症行動心理症状緊急対応 = Me.加算_短期_認知症緊急対応
                If TypeOf sc Is c月間スケジュール24_予防短期生活 Then CType(sc, c月間スケジュール24_予防短期生活).認知症行動心理症状緊急対応 = Me.加算_短期_認知症緊急対応
                If TypeOf sc Is c月間スケジュール26_予防短期医療 Then CType(sc, c月間スケジュール26_予防短期医療).認知症行動心理症状緊急対応 = Me.加算_短期_認知症緊急対応
                If TypeOf sc Is c月間スケジュール38_GH短期 Then CType(sc, c月間スケジュール38_GH短期).認知症行動心理症状緊急対応 = Me.加算_短期_認知症緊急対応
                If TypeOf sc Is c月間スケジュール39_予防GH短期 Then CType(sc, c月間スケジュール39_予防GH短期).認知症行動心理症状緊急対応 = Me.加算_短期_認知症緊急対応
                If TypeOf sc Is cNew月間スケジュール22_短期老健 Then CType(sc, cNew月間スケジュール22_短期老健).認知症行動心理症状緊急対応 = Me.加算_短期_認知症緊急対応
                If TypeOf sc Is cNew月間スケジュール25_予防短期老健 Then CType(sc, cNew月間スケジュール25_予防短期老健).認知症行動心理症状緊急対応 = Me.加算_短期_認知症緊急対応
            End If
            If 画面_短期_夜勤職員の勤務条件_基準型 IsNot Nothing Then
                If 画面_短期_夜勤職員の勤務条件_基準型.Checked Then Me.加算_短期_夜勤職員の勤務条件 = "1.基準型"
                ' 減算型 is stored as "2.減算型", but as "5.減算型" for the medical short-stay classes.
                ' 初期表示_共通 decodes both back to 減算型.
                If 画面_短期_夜勤職員の勤務条件_減算型.Checked Then
                    Me.加算_短期_夜勤職員の勤務条件 = "2.減算型"
                    If TypeOf sc Is c月間スケジュール23_短期医療 OrElse TypeOf sc Is c月間スケジュール26_予防短期医療 Then Me.加算_短期_夜勤職員の勤務条件 = "5.減算型"
                End If

                If TypeOf sc Is c月間スケジュール21_短期生活 Then CType(sc, c月間スケジュール21_短期生活).夜勤勤務条件基準外 = Me.加算_短期_夜勤職員の勤務条件
                If TypeOf sc Is c月間スケジュール23_短期医療 Then CType(sc, c月間スケジュール23_短期医療).夜勤勤務条件基準外 = Me.加算_短期_夜勤職員の勤務条件
                If TypeOf sc Is c月間スケジュール24_予防短期生活 Then CType(sc, c月間スケジュール24_予防短期生活).夜勤勤務条件基準外 = Me.加算_短期_夜勤職員の勤務条件
                If TypeOf sc Is c月間スケジュール26_予防短期医療 Then CType(sc, c月間スケジュール26_予防短期医療).夜勤勤務条件基準外 = Me.加算_短期_夜勤職員の勤務条件
                If TypeOf sc Is c月間スケジュール38_GH短期 Then CType(sc, c月間スケジュール38_GH短期).夜勤勤務条件基準外 = Me.加算_短期_夜勤職員の勤務条件
                If TypeOf sc Is c月間スケジュール39_予防GH短期 Then CType(sc, c月間スケジュール39_予防GH短期).夜勤勤務条件基準外 = Me.加算_短期_夜勤職員の勤務条件
                If TypeOf sc Is cNew月間スケジュール22_短期老健 Then CType(sc, cNew月間スケジュール22_短期老健).夜勤勤務条件基準外 = Me.加算_短期_夜勤職員の勤務条件
                If TypeOf sc Is cNew月間スケジュール25_予防短期老健 Then CType(sc, cNew月間スケジュール25_予防短期老健).夜勤勤務条件基準外 = Me.加算_短期_夜勤職員の勤務条件
            End If

            ' Add-on types are written only into the medical short-stay classes, replacing the
            ' value just written above.
            If 画面_短期_夜勤職員の勤務条件_加算型Ⅰ IsNot Nothing Then
                If 画面_短期_夜勤職員の勤務条件_加算型Ⅰ.Checked Then Me.加算_短期_夜勤職員の勤務条件 = "2.加算型Ⅰ"
                If TypeOf sc Is c月間スケジュール23_短期医療 Then CType(sc, c月間スケジュール23_短期医療).夜勤勤務条件基準外 = Me.加算_短期_夜勤職員の勤務条件
                If TypeOf sc Is c月間スケジュール26_予防短期医療 Then CType(sc, c月間スケジュール26_予防短期医療).夜勤勤務条件基準外 = Me.加算_短期_夜勤職員の勤務条件
            End If
            If 画面_短期_夜勤職員の勤務条件_加算型Ⅱ IsNot Nothing Then
                If 画面_短期_夜勤職員の勤務条件_加算型Ⅱ.Checked Then Me.加算_短期_夜勤職員の勤務条件 = "3.加算型Ⅱ"
                If TypeOf sc Is c月間スケジュール23_短期医療 Then CType(sc, c月間スケジュール23_短期医療).夜勤勤務条件基準外 = Me.加算_短期_夜勤職員の勤務条件
                If TypeOf sc Is c月間スケジュール26_予防短期医療 Then CType(sc, c月間スケジュール26_予防短期医療).夜勤勤務条件基準外 = Me.加算_短期_夜勤職員の勤務条件
            End If
            If 画面_短期_夜勤職員の勤務条件_加算型Ⅲ IsNot Nothing Then
                If 画面_短期_夜勤職員の勤務条件_加算型Ⅲ.Checked Then Me.加算_短期_夜勤職員の勤務条件 = "6.加算型Ⅲ"
                If TypeOf sc Is c月間スケジュール23_短期医療 Then CType(sc, c月間スケジュール23_短期医療).夜勤勤務条件基準外 = Me.加算_短期_夜勤職員の勤務条件
                If TypeOf sc Is c月間スケジュール26_予防短期医療 Then CType(sc, c月間スケジュール26_予防短期医療).夜勤勤務条件基準外 = Me.加算_短期_夜勤職員の勤務条件
            End If
            If 画面_短期_夜勤職員の勤務条件_加算型Ⅳ IsNot Nothing Then
                If 画面_短期_夜勤職員の勤務条件_加算型Ⅳ.Checked Then Me.加算_短期_夜勤職員の勤務条件 = "4.加算型Ⅳ"
                If TypeOf sc Is c月間スケジュール23_短期医療 Then CType(sc, c月間スケジュール23_短期医療).夜勤勤務条件基準外 = Me.加算_短期_夜勤職員の勤務条件
                If TypeOf sc Is c月間スケジュール26_予防短期医療 Then CType(sc, c月間スケジュール26_予防短期医療).夜勤勤務条件基準外 = Me.加算_短期_夜勤職員の勤務条件
            End If

            ' Written only into the three classes that carry this field.
            If 画面_短期_夜勤職員配置加算 IsNot Nothing Then
                If 画面_短期_夜勤職員配置加算.Checked Then Me.加算_短期_夜勤職員配置 = "2.あり"
                If TypeOf sc Is c月間スケジュール21_短期生活 Then CType(sc, c月間スケジュール21_短期生活).夜勤職員配置加算 = Me.加算_短期_夜勤職員配置
                If TypeOf sc Is cNew月間スケジュール22_短期老健 Then CType(sc, cNew月間スケジュール22_短期老健).夜勤職員配置加算 = Me.加算_短期_夜勤職員配置
                If TypeOf sc Is cNew月間スケジュール25_予防短期老健 Then CType(sc, cNew月間スケジュール25_予防短期老健).夜勤職員配置加算 = Me.加算_短期_夜勤職員配置
            End If

            ' Empty when unchecked. "2.チェックのみ" when checked without an hour band; otherwise
            ' "4.4H未満", "6.6H未満" or "8.8H未満".
            If 画面_短期_日帰りショート IsNot Nothing Then
                Me.加算_短期_日帰りショート = ""
                If 画面_短期_日帰りショート.Checked Then
                    Me.加算_短期_日帰りショート = "2.チェックのみ"
                    If 画面_短期_日帰り_4H未満.Checked Then Me.加算_短期_日帰りショート = "4.4H未満"
                    If 画面_短期_日帰り_6H未満.Checked Then Me.加算_短期_日帰りショート = "6.6H未満"
                    If 画面_短期_日帰り_8H未満.Checked Then Me.加算_短期_日帰りショート = "8.8H未満"
                End If
                If TypeOf sc Is c月間スケジュール23_短期医療 Then CType(sc, c月間スケジュール23_短期医療).有無_日帰りショート = Me.加算_短期_日帰りショート
                If TypeOf sc Is cNew月間スケジュール22_短期老健 Then CType(sc, cNew月間スケジュール22_短期老健).有無_日帰りショート = Me.加算_短期_日帰りショート
            End If

        End With
    End Function

    ''' <summary>
    ''' Runs before the office list changes selection. It marks a first selection and looks up the
    ''' office about to be chosen.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        is未選択から最初の事業所情報を選択 = True
        m選択事業所 = mCashManager.Get_サービス事業所情報_PK_Key(m事業所リスト.GetClickingされようとしている事業所Key値())
        ' Medical home-nursing debug setting: only the own office registered for type 13 may be
        ' chosen. Any other office sets isCancel and stops here.
        If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
            If Me.Is医療訪問看護処理中 Then
                If "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(13) OrElse _
                    m選択事業所.PK_サービス事業者 <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(13) Then
                    MsgBox("医療 訪問看護のスケジュール中は、自社以外は指定できません")
                    isCancel = True
                    Exit Sub
                End If
            End If
        End If

        ' A property mismatch only produces a warning; the click still goes ahead.
        Dim list As New List(Of String)
        If 事業所情報_プロパティ_確認(m選択事業所, list) = False Then
            Dim msg As String = "選択したサービス事業所情報との条件が一致しません"
            For ix As Integer = 0 To list.Count - 1
                If ix > 5 Then
                    msg &= vbCr & vbCr & "　　" & "... 以下、" & list.Count - ix & "件"
                    Exit For
                End If
                msg &= vbCr & vbCr & "　　" & list(ix)
            Next
            Me.ShowMsg(msg)
        End If
    End Sub

    ''' <summary>
    ''' Runs after a list click. It records the key for the whole application and looks up the
    ''' office.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
        MyBase.カテゴリ別共通リスト_Click(PK_Key)
        mFirstCare_共通情報.Selected事業所Key = PK_Key

        Me.m選択事業所 = mCashManager.Get_サービス事業所情報_PK_Key(PK_Key)

        With Me.スケジュール_請求_基本
            ' A repeat click on the same key stops here. Otherwise the schedule takes the office
            ' key and name, the defaults are applied unless initial display is running, and the
            ' screen is copied into the schedule.
            If mOld_PK_Key = PK_Key Then Exit Sub
            mOld_PK_Key = PK_Key
            .FK_事業所 = PK_Key
            .サービス種類用_事業所名 = m選択事業所.GetKobetuMeisyo(fc.ToInt(.サービス種類, False))

            Me.画面_lbl事業所名称.Text = .サービス種類用_事業所名
            Me.画面_lbl事業所名称.ForeColor = Color.Blue
            ' Set only during 初期表示_共通, which keeps the values loaded from the schedule.
            If mIs初期表示_共通処理中のため事業所デフォルトをセットしない Then
            Else
                Me.事業所選択後の共通の事業所情報セット()
                Me.クライアントForm_事業所選択後のデフォルト値を設定(m選択事業所)

            End If
            Me.InvokeScreen2Data()
            Me.is未選択から最初の事業所情報を選択 = False
            Me.画面_base背景.Focus()
        End With
    End Sub
    ''' <summary>
    ''' Lets the next list click on the same office run in full.
    ''' </summary>
    Public Sub s_ClearOldJigyosya()
        mOld_PK_Key = ""
    End Sub

    ''' <summary>
    ''' 事業所が選択される都度実行
    ''' </summary>
    Public Overridable Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
        ' Hook run each time an office is chosen outside initial display. The base version only
        ' stores the office.
        m_jjV2 = jjV2
    End Sub

    ''' <summary>
    ''' Builds a new schedule from the screen and shows its units or error. It takes one of three
    ''' paths: monthly night visit (whole month), whole-day paths for special kinds, and LABEL_基本
    ''' for period and timed schedules.
    ''' </summary>
    Public Overridable Function クライアントForm_スケジュール再作成と単位数計算() As c請求_基本

        Dim iy As Integer = fc.d日付関係.西暦Y_Int(Me.画面_dateカレンダー._Myデフォルト年月)
        Dim im月 As Integer = fc.d日付関係.西暦M_Int(Me.画面_dateカレンダー._Myデフォルト年月)
        カレンダ_日付List = 画面_dateカレンダー._My選択日リスト
        Dim isError月単位指定 As Boolean = False

        Dim rqSc As c請求_基本 = Nothing

        Me.画面_lblMsg.Text = ""

        Dim sc As c請求_基本 = スケジュール_請求_基本()
        ' True for a type-71 schedule whose fee category starts with 1 and whose service category
        ' starts with 0.
        Dim 月間of夜間訪問 As Boolean = False
        If TypeOf sc Is c月間スケジュール71_夜間訪問介護 Then
            月間of夜間訪問 = _
                ("1" = Mid(CType(sc, c月間スケジュール71_夜間訪問介護).訪問介護費区分, 1, 1) AndAlso _
                 "0" = Mid(CType(sc, c月間スケジュール71_夜間訪問介護).サービス区分, 1, 1))

        End If
        With sc
            Dim wkJigyosyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(.FK_事業所)
            Dim is在宅復帰支援対象利用者 As Boolean = False
            ' Type 76 with the day-service reduction, or type 77 with the nursing
            ' special-instruction reduction, is handled as whole days. Type 77 also sets the
            ' provision-view kind flags.
            If TypeOf sc Is c月間スケジュール76_定期巡回随時訪問介護看護 Then
                is在宅復帰支援対象利用者 = (CType(sc, c月間スケジュール76_定期巡回随時訪問介護看護).サービス種別 = en.定期巡回随時訪問介護看護サービス種別.通所利用減算)

            ElseIf TypeOf sc Is c月間スケジュール77_複合型サービス Then
                Dim xSc77 As c月間スケジュール77_複合型サービス = CType(sc, c月間スケジュール77_複合型サービス)
                is在宅復帰支援対象利用者 = (xSc77.介護保険情報_77複合型サービス._t小規模多機能系_サービス種別() = en.小規模多機能サービス種別.訪問看護特別指示減算)
                .Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 = (xSc77.介護保険情報_77複合型サービス._t小規模多機能系_サービス種別() = en.小規模多機能サービス種別.訪問)
                .Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護 = (xSc77.介護保険情報_77複合型サービス._t小規模多機能系_サービス種別() = en.小規模多機能サービス種別.複合型サービス_訪問看護)
                .Is小規模多機能_提供票ビュー用_サービス種別_通い = (xSc77.介護保険情報_77複合型サービス._t小規模多機能系_サービス種別() = en.小規模多機能サービス種別.通所)
                .Is小規模多機能_提供票ビュー用_サービス種別_宿泊 = (xSc77.介護保険情報_77複合型サービス._t小規模多機能系_サービス種別() = en.小規模多機能サービス種別.宿泊)
                .Is小規模多機能_宿泊サービス_スケジュール = .Is小規模多機能_提供票ビュー用_サービス種別_宿泊
            End If
            ' Per-day payment needs both combo days. Then one schedule covers the calendar month;
            ' DateSerial day 0 of the next month is the last day of this one.
            If 月間of夜間訪問 Then
                If 画面_給付単位_日割り IsNot Nothing AndAlso 画面_給付単位_日割り.Checked Then

                    If 画面_cmb日割_開始日.SelectedIndex < 1 Then
                        Me.画面_lblMsg.Text = "日割り期間の開始日を指定してください。"
                        isError月単位指定 = True
                    ElseIf Me.画面_cmb日割_終了日.SelectedIndex < 1 Then
                        Me.画面_lblMsg.Text = "日割り期間の終了日を指定してください。"
                        isError月単位指定 = True
                    End If
                End If
                If isError月単位指定 = False Then
                    rqSc = Me.Createサービス種類別スケジュール( _
                                   DateSerial(iy, im月, 1), _
                                   DateSerial(iy, im月 + 1, 0), wkJigyosyo)
                End If
            Else
                ' Only non-insured single use, small-multi stays and the 76/77 cases use the
                ' whole-day loop; every other kind goes to LABEL_基本.
                If .Is保険外_一回単位_スケジュール OrElse
                   .Is小規模多機能_宿泊サービス_スケジュール OrElse
                   is在宅復帰支援対象利用者 Then
                Else
                    GoTo LABEL_基本
                End If

                ' Each selected day becomes a line from 0:00 to 23:59:59.
                For ix As Integer = 1 To 31
                    If カレンダ_日付List(ix) Then
                        Dim s開始日 As String = fc.d日付関係.西暦YMD(DateSerial(iy, im月, ix))
                        Dim str開始時間 As String = ""
                        If Not mAdo.isNullDate(.サービス開始_日時) OrElse .Is小規模多機能_宿泊サービス_スケジュール OrElse is在宅復帰支援対象利用者 Then
                            str開始時間 = "0:00"
                        Else
                            s開始日 = ""   '最初の日から、２日目に移行時に 今の日付が入るので、１日目に１回しか入らないようにする。
                            str開始時間 = "0:00"
                        End If

                        Dim s終了日 As String = fc.d日付関係.西暦YMD(DateSerial(iy, im月, ix))
                        Dim str終了時間 As String = ""
                        If Not mAdo.isNullDate(.サービス終了_日時) OrElse .Is小規模多機能_宿泊サービス_スケジュール OrElse is在宅復帰支援対象利用者 Then
                            str終了時間 = "23:59:59"
                        Else
                            s終了日 = ""   '最初の日から、２日目に移行時に 今の日付が入るので、１日目に１回しか入らないようにする。
                            str終了時間 = "0:00"
                        End If

                        ' The first day creates the schedule; later days are added through
                        ' Add明細行_日付リスト with the user's public-expense list.
                        If rqSc Is Nothing Then
                            rqSc = Me.Createサービス種類別スケジュール(CDate(s開始日 & " " & str開始時間), _
                                                                      CDate(s終了日 & " " & str終了時間), wkJigyosyo)

                            rqSc.Is保険外_一回単位_スケジュール = .Is保険外_一回単位_スケジュール
                        Else
                            c請求_基本.Add明細行_日付リスト(rqSc, _
                                            CDate(s開始日 & " " & str開始時間), _
                                            CDate(s終了日 & " " & str終了時間), _
                                            Integer.MinValue, _
                                            Me.請求_利用者情報.公費リスト, True, 1, False, en.送迎加算_タイプ.なし, "")
                        End If
                    End If
                Next
                ' For stays and the 76/77 cases, per-day payment with a missing combo day discards
                ' the schedule, and a message is left.
                If .Is小規模多機能_宿泊サービス_スケジュール OrElse is在宅復帰支援対象利用者 Then
                    If 画面_給付単位_日割り IsNot Nothing AndAlso 画面_給付単位_日割り.Checked Then
                        '日割りを追加する場合に開始～終了日指定チェック
                        If 画面_cmb日割_開始日.SelectedIndex < 1 Then
                            Me.画面_lblMsg.Text = "日割り期間の開始日を指定してください。"
                            isError月単位指定 = True
                        ElseIf Me.画面_cmb日割_終了日.SelectedIndex < 1 Then
                            Me.画面_lblMsg.Text = "日割り期間の終了日を指定してください。"
                            isError月単位指定 = True
                        End If
                        If isError月単位指定 = True Then
                            rqSc = Nothing
                        End If
                    End If
                End If
                GoTo LABEL_exit
            End If

LABEL_基本:
            ' Period schedules need one or two selected days; three or more give a message.
            ' Example: only day 10 selected gives the 10th from 00:00 to 23:59.
            If .Is期間あり_スケジュール Then
                Dim け時間だけ As Boolean = False
                Dim 選択日１ As Integer = 0
                Dim 選択日２ As Integer = 0
                For ix As Integer = 1 To 31
                    If カレンダ_日付List(ix) Then
                        If 0 = 選択日１ Then
                            選択日１ = ix
                        Else
                            If 0 = 選択日２ Then
                                選択日２ = ix
                            Else
                                け時間だけ = True
                            End If
                        End If
                    End If
                Next

                If Not け時間だけ Then
                    If 0 < 選択日１ Then
                        If 0 = 選択日２ Then 選択日２ = 選択日１

                        rqSc = Me.Createサービス種類別スケジュール( _
                                        DateSerial(iy, im月, 選択日１), _
                                        CDate(DateSerial(iy, im月, 選択日２) & " 23:59"), wkJigyosyo)
                        ' When the schedule has an error code but no message, the message is the
                        ' code name from its fifth character on, followed by " エラー".
                        If "" = rqSc.ErrMsg AndAlso _
                            rqSc.エラーコード <> en.請求_基本_エラーコード.エラー_なし Then
                            rqSc.ErrMsg = Mid(rqSc.エラーコード.ToString(), 5) & " エラー"
                        End If
                    Else
                        画面_lblMsg.Text = "開始日を指定してください"
                    End If
                Else
                    画面_lblMsg.Text = "開始日と終了日のみ指定してください。"
                End If
            Else
                ' Per-day payment requires both combo days to be chosen.
                If 画面_給付単位_日割り IsNot Nothing AndAlso 画面_給付単位_日割り.Checked Then

                    '給付単位が日割りの時
                    If 画面_cmb日割_開始日.SelectedIndex < 1 Then
                        Me.画面_lblMsg.Text = "日割り期間の開始日を指定してください。"
                        isError月単位指定 = True
                    ElseIf Me.画面_cmb日割_終了日.SelectedIndex < 1 Then
                        Me.画面_lblMsg.Text = "日割り期間の終了日を指定してください。"
                        isError月単位指定 = True
                    Else
                        If Not .日割_月間リスト Is Nothing Then
                            For ix As Integer = 画面_cmb日割_開始日.SelectedIndex To Me.画面_cmb日割_終了日.SelectedIndex
                                If "" = .日割_月間リスト(ix) OrElse _
                                    .更新キー = .日割_月間リスト(ix) Then
                                    Continue For
                                End If
                            Next
                        End If
                    End If
                End If
                If isError月単位指定 = False Then
                    ' Type-71 schedules whose name contains "基本" skip the day loop, so no schedule
                    ' is built on this path.
                    If 71 <> fc.ToInt(.サービス種類, False) OrElse _
                        InStr(.サービス名称, "基本") <= 0 Then

                        For ix As Integer = 1 To 31
                            If カレンダ_日付List(ix) Then
                                ' Medical home nursing, monthly mode: a day with neither a medical
                                ' insurance card number nor a public subsidy stops the loop with a
                                ' message.
                                If Me.Is医療訪問看護処理中 Then

                                    Dim sc対象年月日 As Date = fc.d日付関係.西暦YMD_Date日指定(医療_請求_利用者情報.請求年月_月初, ix)
                                    Dim listKohi As List(Of cデータ_利用者_医療保険_公費) = mCashManager.Get利用者情報(医療_請求_利用者情報.FK_利用者).Get医療公費_n件分リスト(sc対象年月日, sc対象年月日)
                                    Dim is公費無し As Boolean = (0 = listKohi.Count)
                                    Dim isひもづける被保険者証無し As Boolean = (医療_請求_利用者情報.保険証情報(ix) Is Nothing OrElse "" = 医療_請求_利用者情報.保険証情報(ix).記号_番号)

                                    If isひもづける被保険者証無し Then
                                        If is公費無し AndAlso データ_週間or月間 = en.吹き出し_週間or月間.月間 Then
                                            Me.画面_lblMsg.Text = ix & "日は、医療の被保険者証または公費が存在しません"
                                            Exit For
                                        End If
                                    End If

                                ElseIf "" = 請求_利用者情報.保険証情報.要介護リスト(ix) AndAlso _
                                    データ_週間or月間 = en.吹き出し_週間or月間.月間 Then
                                    ' A day without a care level stops the loop with a message
                                    ' that shows the certification period. Under the medical debug
                                    ' setting, non-insured services are exempt.
                                    If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 AndAlso sc.Is保険外サービス Then
                                    Else
                                        Me.画面_lblMsg.Text = ix & "日は、被保険者証が存在しません" & _
                                                        "(期間：" & fc.d日付関係.__和暦YMD_MyDate内部用(請求_利用者情報.保険証情報.認定有効期間_開始, "") & _
                                                        " ～ " & fc.d日付関係.__和暦YMD_MyDate内部用(請求_利用者情報.保険証情報.認定有効期間_終了, "") & ")"
                                        Exit For
                                    End If
                                End If

                                If 画面_給付単位_日割り IsNot Nothing AndAlso 画面_給付単位_日割り.Checked Then
                                    '給付単位が日割りの時
                                    If Me.画面_cmb日割_開始日.SelectedIndex <= ix AndAlso _
                                            ix <= Me.画面_cmb日割_終了日.SelectedIndex Then
                                        '日割り期間内
                                    Else
                                    End If
                                End If

                                ' Each day takes the schedule's time of day. When the schedule has
                                ' no start, the date is blanked, as the comment below explains.
                                Dim s開始日 As String = fc.d日付関係.西暦YMD(DateSerial(iy, im月, ix))
                                Dim str開始時間 As String = ""
                                If Not mAdo.isNullDate(.サービス開始_日時) Then
                                    str開始時間 = fc.d日付関係.時間HM(.サービス開始_日時, False)
                                Else
                                    s開始日 = ""   '最初の日から、２日目に移行時に 今の日付が入るので、１日目に１回しか入らないようにする。
                                    str開始時間 = "0:00"
                                End If

                                Dim s終了日 As String = fc.d日付関係.西暦YMD(DateSerial(iy, im月, ix))
                                Dim str終了時間 As String = ""
                                If Not mAdo.isNullDate(.サービス終了_日時) Then
                                    str終了時間 = fc.d日付関係.時間HM(.サービス終了_日時, False)
                                    ' The times are compared as text; an end earlier than the
                                    ' start moves the end to the next day. DateSerial turns a day
                                    ' past month end into the 1st of the next month.
                                    If str終了時間 < str開始時間 Then
                                        s終了日 = fc.d日付関係.西暦YMD(DateSerial(iy, im月, ix + 1))
                                    End If
                                Else
                                    s終了日 = ""   '最初の日から、２日目に移行時に 今の日付が入るので、１日目に１回しか入らないようにする。
                                    str終了時間 = "0:00"
                                End If
                                ' Medical information or terminal-care fees use the medical
                                ' schedule's own start and end instead.
                                If Me.Is医療訪問看護処理中 Then
                                    Dim scTMP As c医療_月間DB_データ = CType(sc, c月間スケジュール13_訪問看護)._医療_訪問看護スケジュール
                                    If scTMP._療養費区分 = c医療_月間DB_データ.en療養費区分.情報提供療養費 OrElse
                                        scTMP._療養費区分 = c医療_月間DB_データ.en療養費区分.ターミナルケア療養費 Then
                                        s開始日 = "" : str開始時間 = "0:00"
                                        s終了日 = "" : str終了時間 = "0:00"
                                        If Not mAdo.isNullDate(scTMP.サービス開始日時) Then
                                            s開始日 = fc.d日付関係.西暦YMD(scTMP.サービス開始日時)
                                            str開始時間 = fc.d日付関係.時間HM(scTMP.サービス開始日時, False)
                                        End If

                                        If Not mAdo.isNullDate(scTMP.サービス終了日時) Then
                                            s終了日 = fc.d日付関係.西暦YMD(scTMP.サービス終了日時)
                                            str終了時間 = fc.d日付関係.時間HM(scTMP.サービス終了日時, False)
                                        End If
                                    End If
                                End If
                                ' Weekly mode, insured, not medical: prevention types skip days
                                ' whose level is not 要支援１ or ２, and other types skip days with
                                ' those levels.
                                If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                                    If Not Me.Is医療訪問看護処理中 Then
                                        If Not .Is保険外サービス Then
                                            If c請求_基本.Is予防サービス種類(fc.ToInt(.サービス種類, False)) Then
                                                If "要支援１" <> 請求_利用者情報.保険証情報.要介護リスト(ix) AndAlso "要支援２" <> 請求_利用者情報.保険証情報.要介護リスト(ix) Then
                                                    GoTo LABEL_被保険者なし保険外Next
                                                End If
                                            Else
                                                If "要支援１" = 請求_利用者情報.保険証情報.要介護リスト(ix) OrElse "要支援２" = 請求_利用者情報.保険証情報.要介護リスト(ix) Then
                                                    GoTo LABEL_被保険者なし保険外Next
                                                End If
                                            End If
                                            If c請求_基本.Is予防サービス種類(fc.ToInt(.サービス種類, False)) Then
                                                If Not 請求_利用者情報.保険証情報.Is月途中_居宅_居宅 Then
                                                    If Not .Is日割タイプ Then
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                                ' Community-based reduction lines always cover the whole day, 0:00
                                ' to 23:59.
                                If sc.Is地域密着型_7X_減算独立行 Then
                                    s開始日 = fc.d日付関係.西暦YMD(DateSerial(iy, im月, ix))
                                    str開始時間 = "0:00"
                                    s終了日 = s開始日
                                    str終了時間 = "23:59"
                                End If

                                ' For the first day only, a 00:00 to 23:59 span is turned into
                                ' blank dates with 0:00 times before the schedule is created.
                                If rqSc Is Nothing Then
                                    If "00:00" = str開始時間 AndAlso _
                                        "23:59" = str終了時間 Then
                                        s開始日 = ""
                                        s終了日 = ""

                                        str開始時間 = "0:00"
                                        str終了時間 = "0:00"
                                    End If

                                    rqSc = Me.Createサービス種類別スケジュール(CDate(s開始日 & " " & str開始時間), _
                                                                       CDate(s終了日 & " " & str終了時間), wkJigyosyo)
                                Else
                                    c請求_基本.Add明細行_日付リスト( _
                                            rqSc, _
                                            CDate(s開始日 & " " & str開始時間), _
                                            CDate(s終了日 & " " & str終了時間), _
                                            Integer.MinValue, _
                                            Me.請求_利用者情報.公費リスト, True, 1, False, en.送迎加算_タイプ.なし, "")
                                End If
                            End If
LABEL_被保険者なし保険外Next:
                        Next
                    End If
                End If
            End If
        End With
LABEL_exit:
        ' Without a schedule, a message explains what is missing and the existing schedule is
        ' returned unchanged.
        If rqSc Is Nothing Then
            If "" = スケジュール_請求_基本.FK_事業所 Then
                If TypeOf Me Is c吹き出し_月間_99_保険外 Then
                    Me.画面_lblMsg.Text = "保険外サービスを指定してください"
                Else
                    Me.画面_lblMsg.Text = "事業所を指定してください"
                End If
            ElseIf "" = Me.画面_lblMsg.Text Then
                If Me.データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                    Me.画面_lblMsg.Text = "曜日を選択してください"
                Else
                    Me.画面_lblMsg.Text = "日付を選択してください"
                End If
            End If
            If Not (mLblサービスコードと名称 Is Nothing) Then
                Me.mLblサービスコードと名称.Text = ""
                Me.画面_lbl単位数.Text = ""
            End If
            Return スケジュール_請求_基本()
        Else
            ' The non-insured form requires a service code.
            If TypeOf Me Is c吹き出し_月間_99_保険外 AndAlso "" = rqSc.サービスコード Then
                rqSc.ErrMsg = "保険外サービスをリストから選択してください"
            End If

            ' A stored medical error replaces the schedule's own message.
            If "" <> 医療_エラー情報 Then
                rqSc.ErrMsg = 医療_エラー情報
            End If

            Me.画面_lblMsg.Text = rqSc.ErrMsg
            Me.画面_lbl単位数.Text = ""

            ' Units are shown only when there is no message. Medical home nursing then clears both
            ' the units and the code-and-name text.
            If "" = 画面_lblMsg.Text Then
                Call Me.クライアントForm_Show単位数(rqSc)

                If Me.Is医療訪問看護処理中 Then
                    Me.画面_lbl単位数.Text = ""
                    If Not (mLblサービスコードと名称 Is Nothing) Then
                        Me.タイトル_サービスコードと名称 = ""
                        Me.mLblサービスコードと名称.Text = ""
                    End If
                End If
            Else
                If Not (mLblサービスコードと名称 Is Nothing) Then
                    Me.mLblサービスコードと名称.Text = ""
                End If
            End If

            ' OK is enabled only when the rebuilt schedule has no error message.
            Me.画面_OK_ボタン.Enabled = (rqSc.ErrMsg = "")

        End If
        Return rqSc
    End Function

    ''' <summary>
    ''' Always accepts; derived forms may override it to block OK.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Confirms the screen: checks short-stay overlaps, runs the derived hook, stores OK and the
    ''' schedule in Run, and closes.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Me.IsDataOK(False) Then Exit Sub

        ' Both overlap flags in Run are reset before every check.
        If Me.スケジュール_請求_基本.Is短期系 Then
            Run.サービス種類吹き出し_短期系_期間重複スケジュールの削除 = False
            Run.サービス種類吹き出し_短期系_期間重複スケジュールの初日と最終日オプション = False

            Dim s As c請求_基本 = Me.スケジュール_請求_基本
            If Run.クライアントClass_短期系スケジュール重複確認(s.サービス開始_日時, s.サービス終了_日時) Then
                Dim 削除モード As Boolean = False

                ' Answering No leaves both flags False. Answering Yes opens the dialog: the
                ' first-and-last-day option takes its checkbox only when the dialog returns OK,
                ' and the delete flag is set either way.
                If MsgBox("期間内に含まれるスケジュールが存在します。" & vbCr & _
                          "そのスケジュールを削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    削除モード = True
                End If

                If 削除モード Then
                Else
                    Dim aDlg As New dlg短期系に包含されるスケジュールの削除方法
                    If aDlg.ShowDialog(Run.クライアントForm) = DialogResult.OK Then
                        Run.サービス種類吹き出し_短期系_期間重複スケジュールの初日と最終日オプション = aDlg.CheckBox1.Checked
                    End If
                    Run.サービス種類吹き出し_短期系_期間重複スケジュールの削除 = True
                End If

            End If
        End If
        ' The hook runs before the return value and schedule are stored.
        Me.btnOK_Click_Extra()
        Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.OK
        Run.サービス種類吹き出し_スケジュールデータ = CType(Me.Getデータ_基本, c吹き出し_データ_共通).スケジュールデータ
        Call Me.btnCancel_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Closes the client form and reports the close to Run; the return value stays whatever was
    ''' stored last.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Run.クライアントForm.Close()
        Run.Closedサービス種類吹き出し(False)
    End Sub

    Public Overridable Sub btnOK_Click_Extra()

    End Sub

    ''' <summary>
    ''' Deletes the schedule after checks and confirmation, then closes with return value 削除.
    ''' </summary>
    Private Sub btn削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sc As c請求_基本 = CType(Me.Getデータ_基本, c吹き出し_データ_共通).スケジュールデータ
        ' In record management, a day-service schedule cannot be deleted when any selected day has
        ' a closing (〆) record.
        If Run.MajorNo = en.タブボタン_番号.実績管理 Then
            If sc.Is通所系スケジュール Then
                For ix As Integer = 1 To 31
                    If Me.画面_dateカレンダー._My選択日リスト(ix) Then
                        Dim s日付 As Date = fc.d日付関係.西暦YMD_Date日指定(Me.請求_利用者情報.請求年月_月初, ix)
                        Dim d〆記録 As cデータ_サービス開始終了記録 = Me.請求_利用者情報.f_Findサービス〆記録(s日付)

                        If Not d〆記録 Is Nothing Then
                            MsgBox(String.Format("「〆({0})」記録があるので、削除できません。({1})", _
                                       en.サービス開始終了記録.終了.ToString(), _
                                       fc.d日付関係.和暦MD(s日付, False)),
                                       MsgBoxStyle.Exclamation)
                            Exit Sub
                        End If
                    End If
                Next
            End If
        End If

        ' Declining the confirmation leaves everything unchanged.
        If MsgBox("削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.削除
        Run.サービス種類吹き出し_スケジュールデータ = CType(Me.Getデータ_基本, c吹き出し_データ_共通).スケジュールデータ
        Call Me.btnCancel_Click(sender, e)
    End Sub

    Public Overridable Sub btn削除_Click_Extra()
    End Sub

    ''' <summary>
    ''' Draws the title text on the title picture.
    ''' </summary>
    Private Sub picタイトル_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim grfx As Graphics = e.Graphics
        If fc._Isデザインモード() = False Then
            Call fc.gグラフィック関係.draw文字列(grfx, 3, 3, Me.画面_lblサービス種類タイトル.Text, _
           Color.Black, "ＭＳ ゴシック", 10, True)

            ' Copies the code-and-name text into the overlay label, so refreshing the title
            ' updates that label.
            Me.mLblサービスコードと名称.Text = タイトル_サービスコードと名称
        End If
    End Sub

    ''' <summary>
    ''' Stores the press point in title coordinates.
    ''' </summary>
    Private Sub picタイトル_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        mIsタイトル_ドラッグ = True
        Me.mタイトルXY.X = e.Location.X
        Me.mタイトルXY.Y = e.Location.Y
    End Sub
    ''' <summary>
    ''' Moves the form by how far the pointer moved from the press point. The title moves with the
    ''' form, so the pointer keeps its place on the title.
    ''' </summary>
    Private Sub picタイトル_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If mIsタイトル_ドラッグ Then
            Dim frm As Form = Me.Getフォーム_クライアント
            With frm
                .Left += (e.Location.X - Me.mタイトルXY.X)
                .Top += (e.Location.Y - Me.mタイトルXY.Y)
                ' The new position is saved per service type.
                mFirstCare_共通情報.サービス種類吹き出し_XY座標(m事業所リスト.JigyosyoListOptionSyurui).X = .Left
                mFirstCare_共通情報.サービス種類吹き出し_XY座標(m事業所リスト.JigyosyoListOptionSyurui).Y = .Top
            End With
        End If
    End Sub
    Private Sub picタイトル_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mIsタイトル_ドラッグ = False
    End Sub

    ''' <summary>
    ''' Turns label-relative coordinates into form coordinates by adding the parent and grandparent
    ''' offsets plus a small margin.
    ''' </summary>
    Private Sub Showツールチップ(ByVal x As Integer, ByVal y As Integer, ByVal text As String)
        x = x + (Me.画面_lbl事業所名称.Parent.Left + Me.画面_lbl事業所名称.Parent.Parent.Left + 12)
        y = y + (Me.画面_lbl事業所名称.Parent.Top + Me.画面_lbl事業所名称.Parent.Parent.Top + 15)

        ' The welfare-equipment forms nest the label one level deeper, so one more offset is
        ' added.
        If TypeOf Me Is c吹き出し_月間_17_福祉用具 OrElse TypeOf Me Is c吹き出し_月間_67_予防福祉用具 Then
            x = x + Me.画面_lbl事業所名称.Parent.Parent.Parent.Left
            y = y + Me.画面_lbl事業所名称.Parent.Parent.Parent.Top
        End If

        Me.画面_lbl事業所名称.Focus()
        ' The tooltip stays up for 30 seconds unless the pointer leaves.
        Me.画面_ツールチップ.Show(text, Me.Getフォーム_クライアント, x, y, 30000)
    End Sub
    ''' <summary>
    ''' Redraws only when the pointer position changed, which avoids repeated Show calls for the
    ''' same point.
    ''' </summary>
    Private Sub lbl事業所名称_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If mToolTipXY.X <> e.X OrElse mToolTipXY.Y <> e.Y Then
            mToolTipXY.X = e.X
            mToolTipXY.Y = e.Y

            Dim text As String = ""
            ' Non-insured forms and care-planning mode get a prompt; other cases show an empty
            ' tooltip.
            If TypeOf Me Is c吹き出し_月間_99_保険外 Then
                text = "保険外サービス情報をお選びください"
            ElseIf fc.Is居宅支援モード Then
                text = "事業所リストからお選びください"
            End If

            Me.Showツールチップ(e.X, e.Y, text)
        End If
    End Sub
    ''' <summary>
    ''' Hides the office-name tooltip when the pointer leaves the label.
    ''' </summary>
    Private Sub lbl事業所名称_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.画面_ツールチップ.Hide(Me.Getフォーム_クライアント)
    End Sub

    ''' <summary>
    ''' Loads the chosen office's defaults for the schedule's service type, updates the area label,
    ''' then sets the option controls from those defaults while warnings are off.
    ''' </summary>
    Public Overridable Sub 事業所選択後の共通の事業所情報セット()
        m選択事業所 = m選択事業所
        Dim sType As Integer = fc.ToInt(Me.スケジュール_請求_基本.サービス種類, False)

        ' Each getter is called with 0 as its second argument, and the results are stored as code
        ' strings.
        Me.事業所情報デフォルト値_減算指定 = m選択事業所.f_Get事象優先_事業所体制_職員欠員(sType, 0)
        Me.事業所情報デフォルト値_施設区分 = m選択事業所.f_Get事象優先_事業所体制_施設区分(sType, 0)

        Me.事業所情報デフォルト値_送迎 = m選択事業所.f_Get事象優先_事業所体制_短期系_送迎体制(sType, 0)
        Me.事業所情報デフォルト値_療養食加算 = m選択事業所.f_Get事象優先_事業所体制_短期系_療養食加算(sType, 0)

        Me.事業所情報デフォルト値_ユニットケア体制未整備 = m選択事業所.f_Get事象優先_事業所体制_短期系_ユニットケア体制(sType, 0)
        Me.事業所情報デフォルト値_夜勤職員の勤務条件が基準外 = m選択事業所.f_Get事象優先_事業所体制_短期系_夜間勤務条件(sType, 0)

        Me.事業所情報デフォルト値_サービス提供体制強化加算 = m選択事業所.f_Get事象優先_事業所体制_サービス提供体制加算(sType, 0)
        Me.事業所情報デフォルト値_中山間地域事業所 = m選択事業所.f_Get事象優先_事業所体制_中山間小規模事業所加算(sType, 0)

        ' Two readings of the young-onset add-on. The first decides the control; the second is
        ' used for the warning.
        Me.事業所情報デフォルト値_Is若年性認知症利用者加算 = (2 = fc.ToInt(m選択事業所.f_Get事象優先_事業所体制_若年性認知症利用者受入加算(sType, 0, True), False))

        Me.事業所情報デフォルト値_事業所情報優先_Is若年性認知症利用者加算 = (2 = fc.ToInt(m選択事業所.f_Get事象優先_事業所体制_若年性認知症利用者受入加算(sType, 0, False), False))

        Me.事業所情報デフォルト値_夜勤職員配置加算 = m選択事業所.f_Get事象優先_事業所体制_短期系_夜勤職員配置加算(sType, 0)

        Me.事業所情報デフォルト値_介護職員処遇改善加算 = m選択事業所.f_Get事象優先_事業所体制_介護職員処遇改善加算(sType, 0)
        Me.事業所情報デフォルト値_同一建物居住減算 = m選択事業所.f_Get事象優先_事業所体制_同一建物に居住する利用者の減算(sType, 0)

        ' True only when the debug setting is on and the schedule's office is the own office for
        ' its type. While True, the office-governed controls below are disabled.
        Dim is自社スケジュールである As Boolean = (スケジュール_請求_基本.FK_事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(sType))
        If Not PropIni.IsDebug_吹き出しで自社の事業所体制を無効にする Then
            is自社スケジュールである = False
        End If

        ' The area check runs only when the form has the area panel.
        If Not (Me.画面_事業所提供地域 Is Nothing) Then

            Dim riyosya As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
            Me.m利用者_住所 = riyosya.jusyo
            ' Compares the user's address with the office's service area.
            Me.mIs事業所は利用者の提供地域内 = m選択事業所.Isサービス提供地域内(Me.m利用者_住所)
            With CType(Me.画面_事業所提供地域.Controls(0), Label)
                .Parent.BackColor = Color.Gainsboro
                .Text = ""
                ' "地域外" on beige or "地域内" on grey. An office without a key leaves the label blank.
                If "" <> m選択事業所.PK_サービス事業者 Then
                    .Parent.BackColor = Color.Beige
                    .Text = "地域外"
                    If Me.mIs事業所は利用者の提供地域内 Then
                        .Text = "地域内"
                        .Parent.BackColor = Color.Gainsboro
                    End If
                End If
                .Refresh()
                .Parent.Refresh()
                ' The first entry of the office's area list is kept for the tooltip.
                Me.mツールチップ用_事業所の提供地域文字列 = m選択事業所.Getサービス提供地域リスト(True)(0)

            End With

            ' A mountain-area user counts only when the office also serves the user's address.
            Me.事業所情報デフォルト値_Is中山間地域利用者 = ((riyosya.Is中山間地域に居住) AndAlso (Me.mIs事業所は利用者の提供地域内))

        End If


        ' While data is being put on screen, the defaults above are still stored, but no control
        ' is changed.
        If IsData2Screen処理中 Then Exit Sub
        '------------------------------------------------------------
        Me.IsScreen2Dataの処理中 = True
        '------------------------------------------------------------
        Dim 事業所Key As String = m選択事業所.PK_サービス事業者

        ' The flag is set directly and cleared at the end of this method, not through the stack
        ' used by _DisableControlEvent and _EnableControlEvent. Codes: 1 or less is none, 2 Ⅰ, 3
        ' Ⅱ, 4 Ⅲ.
        If 画面_介護職員処遇改善加算_なし IsNot Nothing Then
            画面_介護職員処遇改善加算_なし.Enabled = Not is自社スケジュールである
            画面_介護職員処遇改善加算_なし.Checked = (1 >= fc.ToInt(Me.事業所情報デフォルト値_介護職員処遇改善加算, False))
        End If
        If 画面_介護職員処遇改善加算_Ⅰ IsNot Nothing Then
            画面_介護職員処遇改善加算_Ⅰ.Enabled = Not is自社スケジュールである
            画面_介護職員処遇改善加算_Ⅰ.Checked = (2 = fc.ToInt(Me.事業所情報デフォルト値_介護職員処遇改善加算, False))
        End If
        If 画面_介護職員処遇改善加算_Ⅱ IsNot Nothing Then
            画面_介護職員処遇改善加算_Ⅱ.Enabled = Not is自社スケジュールである
            画面_介護職員処遇改善加算_Ⅱ.Checked = (3 = fc.ToInt(Me.事業所情報デフォルト値_介護職員処遇改善加算, False))
        End If
        If 画面_介護職員処遇改善加算_Ⅲ IsNot Nothing Then
            画面_介護職員処遇改善加算_Ⅲ.Enabled = Not is自社スケジュールである
            画面_介護職員処遇改善加算_Ⅲ.Checked = (4 = fc.ToInt(Me.事業所情報デフォルト値_介護職員処遇改善加算, False))
        End If
        If 画面_同一建物居住減算 IsNot Nothing Then
            System.Diagnostics.Debug.Print("<<<<<???? c吹き出し_画面_共通.事業所選択後の～()：事業所選択後の【同一居住減算】を適用するかどうか ????>>>>")
        End If

        ' The same code mapping as the improvement add-on; the single checkbox is ticked for 2.
        If 画面_サービス提供強化加算 IsNot Nothing Then
            画面_サービス提供強化加算.Enabled = Not is自社スケジュールである
            画面_サービス提供強化加算.Checked = (2 = fc.ToInt(Me.事業所情報デフォルト値_サービス提供体制強化加算, False))
        End If
        If 画面_サービス提供強化加算_なし IsNot Nothing Then
            画面_サービス提供強化加算_なし.Enabled = Not is自社スケジュールである
            画面_サービス提供強化加算_なし.Checked = (1 >= fc.ToInt(Me.事業所情報デフォルト値_サービス提供体制強化加算, False))
        End If
        If 画面_サービス提供強化加算_Ⅰ IsNot Nothing Then
            画面_サービス提供強化加算_Ⅰ.Enabled = Not is自社スケジュールである
            画面_サービス提供強化加算_Ⅰ.Checked = (2 = fc.ToInt(Me.事業所情報デフォルト値_サービス提供体制強化加算, False))
        End If
        If 画面_サービス提供強化加算_Ⅱ IsNot Nothing Then
            画面_サービス提供強化加算_Ⅱ.Enabled = Not is自社スケジュールである
            画面_サービス提供強化加算_Ⅱ.Checked = (3 = fc.ToInt(Me.事業所情報デフォルト値_サービス提供体制強化加算, False))
        End If
        If 画面_サービス提供強化加算_Ⅲ IsNot Nothing Then
            画面_サービス提供強化加算_Ⅲ.Enabled = Not is自社スケジュールである
            画面_サービス提供強化加算_Ⅲ.Checked = (4 = fc.ToInt(Me.事業所情報デフォルト値_サービス提供体制強化加算, False))
        End If
        ' Offices already in the schedule keep their check-list state; otherwise the office's
        ' default code decides.
        If 画面_中山間地域事業所 IsNot Nothing Then
            画面_中山間地域事業所.Enabled = Not is自社スケジュールである

            If Is既存スケジュール内に存在する(事業所Key) Then
                画面_中山間地域事業所.Checked = Isチェック用リストに存在する(チェック用中山間地域事業所リスト, 事業所Key)
            Else
                画面_中山間地域事業所.Checked = (2 = fc.ToInt(Me.事業所情報デフォルト値_中山間地域事業所, False))
            End If
        End If

        If 画面_中山間地域利用者 IsNot Nothing Then
            If Is既存スケジュール内に存在する(事業所Key) Then
                画面_中山間地域利用者.Checked = Isチェック用リストに存在する(チェック用中山間地域利用者リスト, 事業所Key)
            Else
                画面_中山間地域利用者.Checked = Me.事業所情報デフォルト値_Is中山間地域利用者
            End If
        End If

        ' なし is chosen for 1 or less, and 職員欠員 for a number above 1 or a leading a, b or c in
        ' either case.
        If 画面_減算指定_なし IsNot Nothing Then
            画面_減算指定_なし.Enabled = Not is自社スケジュールである
            画面_減算指定_定員超過.Enabled = Not is自社スケジュールである
            画面_減算指定_職員欠員.Enabled = Not is自社スケジュールである

            画面_減算指定_なし.Checked = (1 >= fc.ToInt(Me.事業所情報デフォルト値_減算指定, False))
            画面_減算指定_職員欠員.Checked = ((1 < fc.ToInt(Me.事業所情報デフォルト値_減算指定, False)) OrElse _
                                          ("a" = LCase(Mid(Me.事業所情報デフォルト値_減算指定, 1, 1)) OrElse _
                                           "b" = LCase(Mid(Me.事業所情報デフォルト値_減算指定, 1, 1)) OrElse _
                                           "c" = LCase(Mid(Me.事業所情報デフォルト値_減算指定, 1, 1))))
        End If
        ' 1 or less means none, and 2 means both ways.
        If 画面_送迎加算_なし IsNot Nothing Then
            画面_送迎加算_なし.Checked = (1 >= fc.ToInt(Me.事業所情報デフォルト値_送迎, False))
            画面_送迎加算_送迎.Checked = (2 = fc.ToInt(Me.事業所情報デフォルト値_送迎, False))
        End If
        If 画面_短期_療養食加算 IsNot Nothing Then
            画面_短期_療養食加算.Checked = (2 = fc.ToInt(Me.事業所情報デフォルト値_療養食加算, False))

        End If
        ' Keeps the current tick only when the office allows the add-on; otherwise it clears it.
        ' Example: an office code of 1 always leaves it unchecked.
        If 画面_若年性認知症利用者受入加算 IsNot Nothing Then
            画面_若年性認知症利用者受入加算.Checked = CBool(IIf(Me.事業所情報デフォルト値_Is若年性認知症利用者加算, 画面_若年性認知症利用者受入加算.Checked, False))
        End If
        ' Each short-stay class accepts its own facility classes: 3 or 4; 6, 7, 8 or a leading C;
        ' or 2, 6 or 8. The box is ticked when the class qualifies and the office's unit-care code
        ' is not 2, and it is enabled only when the class qualifies.
        If 画面_短期_ユニットケア未体制 IsNot Nothing Then
            Dim is対象施設区分 As Boolean = False
            Dim craneヨーンダ As c請求_基本 = Me.スケジュール_請求_基本
            If TypeOf craneヨーンダ Is c月間スケジュール21_短期生活 Then
                is対象施設区分 = (3 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                        4 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False))
            End If
            If TypeOf craneヨーンダ Is c月間スケジュール23_短期医療 Then
                is対象施設区分 = (6 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                                7 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                                8 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                                "C" = Mid(Me.事業所情報デフォルト値_施設区分, 1, 1))
            End If
            If TypeOf craneヨーンダ Is c月間スケジュール24_予防短期生活 Then
                is対象施設区分 = (3 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                        4 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False))
            End If
            If TypeOf craneヨーンダ Is c月間スケジュール26_予防短期医療 Then
                is対象施設区分 = (6 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                                7 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                                8 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                                "C" = Mid(Me.事業所情報デフォルト値_施設区分, 1, 1))
            End If
            If TypeOf craneヨーンダ Is cNew月間スケジュール22_短期老健 Then
                is対象施設区分 = (2 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                6 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                8 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False))
            End If
            If TypeOf craneヨーンダ Is cNew月間スケジュール25_予防短期老健 Then
                is対象施設区分 = (2 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                6 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                8 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False))
            End If

            画面_短期_ユニットケア未体制.Checked = (is対象施設区分 AndAlso (2 <> fc.ToInt(Me.事業所情報デフォルト値_ユニットケア体制未整備, False)))
            画面_短期_ユニットケア未体制.Enabled = is対象施設区分

            If 画面_短期_居住の種類 IsNot Nothing Then
                If 画面_短期_居住の種類.SelectedItem Is Nothing Then
                    If is対象施設区分 Then
                    Else
                    End If
                End If
            End If
        End If
        ' With add-on buttons: 1 or less is 基準型, 2 Ⅰ, 3 Ⅱ, 6 Ⅲ, 4 Ⅳ, 5 減算型. Without them: 2 is 減算型
        ' and any other code is 基準型.
        If 画面_短期_夜勤職員の勤務条件_基準型 IsNot Nothing Then
            If 画面_短期_夜勤職員の勤務条件_加算型Ⅰ IsNot Nothing Then
                画面_短期_夜勤職員の勤務条件_基準型.Checked = (1 >= fc.ToInt(Me.事業所情報デフォルト値_夜勤職員の勤務条件が基準外, False))
                画面_短期_夜勤職員の勤務条件_加算型Ⅰ.Checked = (2 = fc.ToInt(Me.事業所情報デフォルト値_夜勤職員の勤務条件が基準外, False))
                画面_短期_夜勤職員の勤務条件_加算型Ⅱ.Checked = (3 = fc.ToInt(Me.事業所情報デフォルト値_夜勤職員の勤務条件が基準外, False))
                画面_短期_夜勤職員の勤務条件_加算型Ⅲ.Checked = (6 = fc.ToInt(Me.事業所情報デフォルト値_夜勤職員の勤務条件が基準外, False))
                画面_短期_夜勤職員の勤務条件_加算型Ⅳ.Checked = (4 = fc.ToInt(Me.事業所情報デフォルト値_夜勤職員の勤務条件が基準外, False))
                画面_短期_夜勤職員の勤務条件_減算型.Checked = (5 = fc.ToInt(Me.事業所情報デフォルト値_夜勤職員の勤務条件が基準外, False))
            Else
                画面_短期_夜勤職員の勤務条件_基準型.Checked = Not (2 = fc.ToInt(Me.事業所情報デフォルト値_夜勤職員の勤務条件が基準外, False))
                画面_短期_夜勤職員の勤務条件_減算型.Checked = (2 = fc.ToInt(Me.事業所情報デフォルト値_夜勤職員の勤務条件が基準外, False))
            End If
        End If
        ' Ticked only for office code 2.
        If 画面_短期_夜勤職員配置加算 IsNot Nothing Then
            画面_短期_夜勤職員配置加算.Checked = (2 = fc.ToInt(Me.事業所情報デフォルト値_夜勤職員配置加算, False))
        End If

        '---------------------------------------------------------------------------------
        Me.IsScreen2Dataの処理中 = False
        '---------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Linear search of all the schedule's offices; an empty list gives False.
    ''' </summary>
    Public Function Is既存スケジュール内に存在する(ByVal iFK_事業所 As String) As Boolean
        For Each s As String In チェック用スケジュール内全事業所リスト
            If s = iFK_事業所 Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Linear search by exact string match; an empty list gives False.
    ''' </summary>
    Public Function Isチェック用リストに存在する(ByVal iチェック用リスト As List(Of String), ByVal iFK_事業所 As String) As Boolean
        For Each s As String In iチェック用リスト
            If s = iFK_事業所 Then Return True
        Next
        Return False
    End Function

    '表示時チェック用
    Protected Function check初回加算_初期表示(ByVal 有無_初回加算 As String, ByVal m初回加算事業所リスト As List(Of String), ByVal FK_事業所 As String) As Boolean
        ' For offices already in the schedule, the first-visit list decides; otherwise the code 2
        ' does.
        If Me.Is既存スケジュール内に存在する(FK_事業所) Then
            Return Isチェック用リストに存在する(m初回加算事業所リスト, FK_事業所)
        Else
            Return (2 = fc.ToInt(有無_初回加算, False))
        End If
    End Function

    ''' <summary>
    ''' Can only turn False into True, when the office is in the schedule and in the first-visit
    ''' list; a True input is returned unchanged.
    ''' </summary>
    Protected Function check初回加算_事業所変更時(ByVal org状態 As Boolean, ByVal m初回加算事業所リスト As List(Of String), ByVal FK_事業所 As String) As Boolean
        If Not org状態 Then
            If Me.Is既存スケジュール内に存在する(FK_事業所) Then
                If Isチェック用リストに存在する(m初回加算事業所リスト, FK_事業所) Then
                    org状態 = True
                End If
            End If
        End If
        Return org状態
    End Function


    ''' <summary>
    ''' Warns when the user picks a value the office's defaults do not support. It is skipped while
    ''' IsScreen2Dataの処理中 is True, and each warning needs a selected office.
    ''' </summary>
    Public Sub Check事業所情報_サービス提供体制や中山間地域関連(ByVal sender As Object)
        If IsScreen2Dataの処理中 Then Exit Sub

        ' Compares the leading character of the office code: "2" for the checkbox and Ⅰ, "3" for
        ' Ⅱ, "4" for Ⅲ.
        If sender.Equals(画面_サービス提供強化加算) Then
            If 画面_サービス提供強化加算.Checked AndAlso _
                "2" <> Mid(Me.事業所情報デフォルト値_サービス提供体制強化加算, 1, 1) Then
                If Me.m選択事業所 IsNot Nothing Then Call Me.ShowMsg("事業所情報の「サービス提供体制強化加算(" & Me.事業所情報デフォルト値_サービス提供体制強化加算 & ")」と異なる値を設定しました")
            End If
        End If
        If sender.Equals(画面_サービス提供強化加算_Ⅰ) Then
            If 画面_サービス提供強化加算_Ⅰ.Checked AndAlso _
                "2" <> Mid(Me.事業所情報デフォルト値_サービス提供体制強化加算, 1, 1) Then
                If Me.m選択事業所 IsNot Nothing Then Call Me.ShowMsg("事業所情報の「サービス提供体制強化加算(" & Me.事業所情報デフォルト値_サービス提供体制強化加算 & ")」と異なる値を設定しました")
            End If
        End If
        If sender.Equals(画面_サービス提供強化加算_Ⅱ) Then
            If 画面_サービス提供強化加算_Ⅱ.Checked AndAlso _
                "3" <> Mid(Me.事業所情報デフォルト値_サービス提供体制強化加算, 1, 1) Then
                If Me.m選択事業所 IsNot Nothing Then Call Me.ShowMsg("事業所情報の「サービス提供体制強化加算(" & Me.事業所情報デフォルト値_サービス提供体制強化加算 & ")」と異なる値を設定しました")
            End If
        End If
        If sender.Equals(画面_サービス提供強化加算_Ⅲ) Then
            If 画面_サービス提供強化加算_Ⅲ.Checked AndAlso _
                "4" <> Mid(Me.事業所情報デフォルト値_サービス提供体制強化加算, 1, 1) Then
                If Me.m選択事業所 IsNot Nothing Then Call Me.ShowMsg("事業所情報の「サービス提供体制強化加算(" & Me.事業所情報デフォルト値_サービス提供体制強化加算 & ")」と異なる値を設定しました")
            End If
        End If
        If sender.Equals(画面_中山間地域事業所) Then
            If 画面_中山間地域事業所.Checked AndAlso _
                "2" <> Mid(Me.事業所情報デフォルト値_中山間地域事業所, 1, 1) Then
                If Me.m選択事業所 IsNot Nothing Then Call Me.ShowMsg("事業所情報の「中山間地域(" & Me.事業所情報デフォルト値_中山間地域事業所 & ")」と異なる値を設定しました")
            End If
        End If
        ' Warns when the user is ticked as mountain-area but the area check did not find it so.
        If sender.Equals(画面_中山間地域利用者) Then
            If 画面_中山間地域利用者.Checked AndAlso _
                Not Me.事業所情報デフォルト値_Is中山間地域利用者 Then
                If Me.m選択事業所 IsNot Nothing Then Call Me.ShowMsg("事業所のサービス提供地域外の「中山間地域居住 利用者」ではありません")
            End If
        End If

        ' Choosing none warns when the office default is a reduction (above 1, or a leading a, b
        ' or c).
        If sender.Equals(画面_減算指定_なし) Then
            If 画面_減算指定_なし.Checked Then
                If 1 < fc.ToInt(Me.事業所情報デフォルト値_減算指定, False) OrElse _
                    "a" = LCase(Mid(Me.事業所情報デフォルト値_減算指定, 1, 1)) OrElse _
                    "b" = LCase(Mid(Me.事業所情報デフォルト値_減算指定, 1, 1)) OrElse _
                    "c" = LCase(Mid(Me.事業所情報デフォルト値_減算指定, 1, 1)) Then
                    If Me.m選択事業所 IsNot Nothing Then Call Me.ShowMsg("事業所の「職員欠員(" & Me.事業所情報デフォルト値_減算指定 & ")」と異なる値を設定しました")
                End If
            End If
        End If
        If sender.Equals(画面_短期_居住の種類) Then
            Dim 居住の種類 As Integer = fc.ToInt((CType(画面_短期_居住の種類.SelectedItem, cComboData)).内部キー, False)
            Dim is既定の施設区分 As Boolean = False
            Dim craneヨーンダ As c請求_基本 = Me.スケジュール_請求_基本
            If TypeOf craneヨーンダ Is c月間スケジュール21_短期生活 Then
                is既定の施設区分 = (3 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                        4 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False))
            End If
            If TypeOf craneヨーンダ Is c月間スケジュール23_短期医療 Then
                is既定の施設区分 = (6 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                                7 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                                8 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                                "C" = Mid(Me.事業所情報デフォルト値_施設区分, 1, 1))
            End If
            If TypeOf craneヨーンダ Is c月間スケジュール24_予防短期生活 Then
                is既定の施設区分 = (3 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                        4 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False))
            End If
            If TypeOf craneヨーンダ Is c月間スケジュール26_予防短期医療 Then
                is既定の施設区分 = (6 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                                7 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                                8 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                                "C" = Mid(Me.事業所情報デフォルト値_施設区分, 1, 1))
            End If
            If TypeOf craneヨーンダ Is cNew月間スケジュール22_短期老健 Then
                is既定の施設区分 = (2 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                6 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                8 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False))
            End If
            If TypeOf craneヨーンダ Is cNew月間スケジュール25_予防短期老健 Then
                is既定の施設区分 = (2 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                6 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False) OrElse _
                8 = fc.ToInt(Me.事業所情報デフォルト値_施設区分, False))
            End If

            If 1 = 居住の種類 OrElse 2 = 居住の種類 Then
                If is既定の施設区分 Then
                    If Me.m選択事業所 IsNot Nothing Then
                    End If
                End If
            ElseIf 3 = 居住の種類 OrElse 4 = 居住の種類 Then
                If Not is既定の施設区分 Then
                    If Me.m選択事業所 IsNot Nothing Then
                    End If
                End If
            End If
        End If
        ' Warns on unticking while the office's unit-care code is not 2.
        If sender.Equals(画面_短期_ユニットケア未体制) Then
            If Not 画面_短期_ユニットケア未体制.Checked AndAlso _
                (2 <> fc.ToInt(Me.事業所情報デフォルト値_ユニットケア体制未整備, False)) Then
                If Me.m選択事業所 IsNot Nothing Then Call Me.ShowMsg("事業所の「ユニットケア体制(" & Me.事業所情報デフォルト値_ユニットケア体制未整備 & ")」と異なる値を設定しました")
            End If
        End If
        ' Warns when 基準型 is chosen but the office code is not 1.
        If sender.Equals(画面_短期_夜勤職員の勤務条件_基準型) Then
            If 画面_短期_夜勤職員の勤務条件_基準型.Checked AndAlso _
                (1 <> fc.ToInt(Me.事業所情報デフォルト値_夜勤職員の勤務条件が基準外, False)) Then
                If Me.m選択事業所 IsNot Nothing Then Call Me.ShowMsg("事業所の「夜間勤務条件基準(" & Me.事業所情報デフォルト値_夜勤職員の勤務条件が基準外 & ")」と異なる値を設定しました")
            End If
        End If
        If sender.Equals(画面_短期_夜勤職員配置加算) Then
            If 画面_短期_夜勤職員配置加算.Checked AndAlso (2 <> fc.ToInt(Me.事業所情報デフォルト値_夜勤職員配置加算, False)) Then
                If Me.m選択事業所 IsNot Nothing Then Call Me.ShowMsg("事業所の「夜勤職員配置加算(" & Me.事業所情報デフォルト値_夜勤職員配置加算 & ")」と異なる値を設定しました")
            End If
        End If

        ' Any transport button other than none warns unless the office code is 2.
        If sender.Equals(画面_送迎加算_迎えのみ) OrElse sender.Equals(画面_送迎加算_送りのみ) OrElse sender.Equals(画面_送迎加算_送迎) Then
            If CType(sender, RadioButton).Checked AndAlso (2 <> fc.ToInt(Me.事業所情報デフォルト値_送迎, False)) Then
                If Me.m選択事業所 IsNot Nothing Then Call Me.ShowMsg("事業所の「送迎加算(" & Me.事業所情報デフォルト値_送迎 & ")」と異なる値を設定しました")
            End If
        End If

        If sender.Equals(画面_短期_療養食加算) Then
            If 画面_短期_療養食加算.Checked AndAlso (2 <> fc.ToInt(Me.事業所情報デフォルト値_療養食加算, False)) Then
                If Me.m選択事業所 IsNot Nothing Then Call Me.ShowMsg("事業所の「療養食加算(" & Me.事業所情報デフォルト値_療養食加算 & ")」と異なる値を設定しました")
            End If
        End If

        If sender.Equals(画面_若年性認知症利用者受入加算) Then
            ' Uses the office-first reading of the young-onset add-on stored by
            ' 事業所選択後の共通の事業所情報セット.
            If 画面_若年性認知症利用者受入加算.Checked AndAlso Not Me.事業所情報デフォルト値_事業所情報優先_Is若年性認知症利用者加算 Then
                If Me.m選択事業所 IsNot Nothing Then Call Me.ShowMsg("事業所の「若年性認知症利用者受入加算(1.なし)」と異なる値を設定しました")
            End If
        End If

        If sender.Equals(画面_短期_認知症緊急対応加算) Then

        End If

        ' No warning for type-31 schedules.
        If sender.Equals(画面_同一建物居住減算) Then
            If 画面_同一建物居住減算.Checked AndAlso (2 <> fc.ToInt(Me.事業所情報デフォルト値_同一建物居住減算, False)) Then
                If Me.m選択事業所 IsNot Nothing Then
                    If TypeOf Me.スケジュール_請求_基本 Is c月間スケジュール31_療養指導 Then
                        'NON
                    Else
                        Call Me.ShowMsg("事業所の「同一建物に居住する利用者の減算(1.なし)」と異なる値を設定しました")
                    End If
                End If
            End If
        End If

        If sender.Equals(画面_介護職員処遇改善加算_なし) Then
            'NON
        End If

        If sender.Equals(画面_介護職員処遇改善加算_Ⅰ) Then
            If 画面_介護職員処遇改善加算_Ⅰ.Checked AndAlso (2 <> fc.ToInt(Me.事業所情報デフォルト値_介護職員処遇改善加算, False)) Then
                If Me.m選択事業所 IsNot Nothing Then Call Me.ShowMsg("事業所の「介護職員処遇改善加算(" & Me.事業所情報デフォルト値_介護職員処遇改善加算 & ")」と異なる値を設定しました")
            End If
        End If

        If sender.Equals(画面_介護職員処遇改善加算_Ⅱ) Then
            If 画面_介護職員処遇改善加算_Ⅱ.Checked AndAlso (3 <> fc.ToInt(Me.事業所情報デフォルト値_介護職員処遇改善加算, False)) Then
                If Me.m選択事業所 IsNot Nothing Then Call Me.ShowMsg("事業所の「介護職員処遇改善加算(" & Me.事業所情報デフォルト値_介護職員処遇改善加算 & ")」と異なる値を設定しました")
            End If
        End If

        If sender.Equals(画面_介護職員処遇改善加算_Ⅲ) Then
            If 画面_介護職員処遇改善加算_Ⅲ.Checked AndAlso (4 <> fc.ToInt(Me.事業所情報デフォルト値_介護職員処遇改善加算, False)) Then
                If Me.m選択事業所 IsNot Nothing Then Call Me.ShowMsg("事業所の「介護職員処遇改善加算(" & Me.事業所情報デフォルト値_介護職員処遇改善加算 & ")」と異なる値を設定しました")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds the area tooltip from the user's address and the office's area text, with
    ''' placeholders for missing parts.
    ''' </summary>
    Private Sub lbl事業所提供地域_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim lbl As Label
        Dim text As String
        ' Shares mToolTipXY with the office-name tooltip and redraws only when the pointer moved.
        If mToolTipXY.X <> e.X OrElse mToolTipXY.Y <> e.Y Then
            mToolTipXY.X = e.X
            mToolTipXY.Y = e.Y
            lbl = CType(sender, Label)
            text = Me.mツールチップ用_事業所の提供地域文字列
            ' Inside the area: black text, showing address and area.
            If Me.mIs事業所は利用者の提供地域内 Then
                lbl.ForeColor = Color.Black
                text = "【利用者住所】" & vbCr & _
                CStr(IIf("" = Me.m利用者_住所, "(不明)", Me.m利用者_住所)) & vbCr & _
                "【サービス提供地域】" & vbCr & _
                CStr(IIf("" = text, "(事業所情報に未定義)", text))
            Else
                ' Outside the area: grey text when either part is missing. With both missing, one
                ' short message replaces the details.
                If "" = Me.m利用者_住所 OrElse "" = text Then
                    lbl.ForeColor = Color.FromArgb(128, 128, 128)
                End If
                If "" = Me.m利用者_住所 AndAlso "" = text Then
                    text = "利用者の【住所】及び事業所情報の【サービス提供地域】が(未設定)です"
                Else
                    text = "利用者はサービス提供地域外に居住しています。" & vbCr & _
                    "【利用者住所】" & vbCr & _
                    CStr(IIf("" = Me.m利用者_住所, "(不明)", Me.m利用者_住所)) & vbCr & _
                    "【サービス提供地域】" & vbCr & _
                    CStr(IIf("" = text, "(事業所情報に未定義)", text))
                End If
            End If
            ' Converts to form coordinates through the parent and grandparent offsets plus 12
            ' pixels.
            Dim x As Integer = e.X + lbl.Parent.Left + lbl.Parent.Parent.Left + 12
            Dim y As Integer = e.Y + lbl.Parent.Top + lbl.Parent.Parent.Top + 12
            lbl.Focus()
            Me.画面_ツールチップ.Show(text, _
            Me.Getフォーム_クライアント, x, y, 30000)
            lbl.Parent.Refresh()
        End If
    End Sub

    Private Sub lbl事業所提供地域_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.画面_ツールチップ.Hide(Me.Getフォーム_クライアント)
    End Sub


#Region "曜日関連"
    ''' <summary>
    ''' Applies the pressed weekday to the calendar, then copies the screen into the schedule.
    ''' </summary>
    Private Sub btn曜日_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim btn As MyButton = CType(sender, MyButton)
        Me.btn曜日_Click処理(btn._My文字列, btn._MyIs選択状態)
        Me.InvokeScreen2Data()
    End Sub
    ''' <summary>
    ''' Sets every day of the calendar's month that falls on the given weekday to isOn, comparing
    ''' only the first character. Example: "月曜日" switches all Mondays.
    ''' </summary>
    Public Sub btn曜日_Click処理(ByVal i曜日 As String, ByVal isOn As Boolean)
        If i曜日 = "" Then Exit Sub

        Dim 選択日付 As Date = 画面_dateカレンダー._Myデフォルト年月
        Dim bList() As Boolean = 画面_dateカレンダー._My選択日リスト

        Dim ikohiList As List(Of cデータ_利用者_医療保険_公費)
        ' Runs to the month's last day, for example 1 to 30 in a 30-day month.
        For ix As Integer = 1 To fc.d日付関係.日付D_Int(fc.d日付関係.月末(選択日付))
            If Me.Is医療訪問看護処理中 Then
                'NOTHING
            ElseIf "" = Me.請求_利用者情報.保険証情報.要介護リスト(ix) Then
                If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
                    If Me.スケジュール_請求_基本 IsNot Nothing AndAlso Me.スケジュール_請求_基本.Is保険外サービス Then
                        Dim d日付 As Date = fc.d日付関係.西暦YMD_Date日指定(選択日付, ix)
                        Dim hnp As cCashRiyosya = mCashManager.Get利用者情報(Me.請求_利用者情報.FK_利用者)
                        Dim listHknSyo_多職種 As List(Of cデータ_利用者_医療保険_被保) = hnp.GetHokensyoInf_IryoN(d日付)
                        Dim is有効期間内 As Boolean = False
                        For Each elm As cデータ_利用者_医療保険_被保 In listHknSyo_多職種
                            If mAdo.isNullDate(elm.有効期間_終了) Then
                                If elm.有効期間_開始 <= d日付 Then is有効期間内 = True : Exit For
                            ElseIf elm.有効期間_開始 <= d日付 AndAlso d日付 <= elm.有効期間_終了 Then
                                is有効期間内 = True : Exit For
                            End If
                        Next
                        If Not is有効期間内 Then
                            ikohiList = hnp.Get医療公費_n件分リスト(d日付, d日付)
                            If 0 = ikohiList.Count Then
                                Continue For
                            End If
                        End If
                    End If
                Else
                    Continue For
                End If
            End If
            ' The weekday for day ix comes from the calendar's year and month.
            If Mid(i曜日, 1, 1) = Mid(fc.d日付関係.曜日_String(DateSerial(fc.d日付関係.西暦Y_Int(選択日付), _
                                     fc.d日付関係.西暦M_Int(選択日付), _
                                     ix)), 1, 1) Then
                ' The calendar's own array is changed and then assigned back.
                bList(ix) = isOn
            End If
        Next

        画面_dateカレンダー._My選択日リスト = bList
    End Sub
#End Region
    ''' <summary>
    ''' Shows "base units × count = total" and builds the code-and-name title. Discounted units
    ''' replace the base units when they are not 0.
    ''' </summary>
    Public Overridable Sub クライアントForm_Show単位数(ByVal sd As c請求_基本)
        Dim 回数 As Integer
        Dim 単位数 As Integer
        Dim 単位 As String

        With sd
            単位数 = .サービス単位数
            ' The count comes from 公費含む回数(0).
            If .割引後単位数 <> 0 Then
                単位数 = .割引後単位数
            End If
            単位 = "回"
            回数 = .公費含む回数(0)
            ' Welfare equipment counts one month. Community reductions and period schedules count
            ' days, and monthly-billed services count months; everything else counts visits.
            If .Is福祉用具 Then
                回数 = 1
                単位 = "月"
            ElseIf .Is地域密着型_7X_減算独立行 Then
                単位 = "日"
            ElseIf .Is期間あり_スケジュール Then
                単位 = "日"
            ElseIf .Is請求_月単位_サービス Then
                単位 = "月"
            End If

            If TypeOf Me Is c吹き出し_月間_99_保険外 Then
                Me.画面_lbl単位数.Text = ""
                タイトル_サービスコードと名称 = ""
            Else
                ' Example: 250 units × 4 visits shows "基本単位数   250 × 4回 ＝  1,000単位", each number
                ' right-aligned in 6 characters.
                Me.画面_lbl単位数.Text = String.Format("基本単位数{0,6:##,##0} × {1}{3} ＝ {2,6:##,##0}単位", _
                    単位数, 回数, 単位数 * 回数, 単位)
                Me.タイトル_サービスコードと名称 = ""
                ' Title text is the service type number followed directly by the code, then a
                ' space and the name.
                If "" <> sd.サービスコード Then
                    Me.タイトル_サービスコードと名称 =
                    CStr(fc.ToInt(sd.サービス種類, False)) & sd.サービスコード & " " & sd.サービス名称
                End If
            End If
            Me.画面_picタイトル.Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Recomputes the time span whenever either time box changes.
    ''' </summary>
    Public Overridable Sub クライアントForm_XX_時間_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me._入力中_開始時間 = Nothing
        Me._入力中_終了時間 = Nothing
        If IsDate(Me.画面_text開始時間.Text) AndAlso _
            IsDate(Me.画面_text終了時間.Text) Then
            ' Minutes from start to end.
            Me.時間数 = CInt(DateDiff(DateInterval.Minute, CDate(Me.画面_text開始時間.Text), CDate(Me.画面_text終了時間.Text)))
            Dim sc As c請求_基本
            Dim strMinutes As String = CStr(Me.時間数)
            ' A negative span is taken to cross midnight. Example: 22:00 to 01:00 gives −1260,
            ' shown as 180.
            If 時間数 < 0 Then strMinutes = CStr(Me.時間数 + 1440)
            sc = スケジュール_請求_基本()

            Dim strTypeOf未満 As String = "未満"
            ' Non-insured services and types whose time is counted as "at least" show 以上; others
            ' show 未満.
            If sc.Is保険外サービス OrElse Ver4対応_サービスコード.Isサービス提供時間_以上(sc.intサービス種類) Then
                strTypeOf未満 = "以上"
            End If
            Me.画面_lbl時間間隔.Text = String.Format("【{0}分{1}】",
                                                strMinutes,
                                                strTypeOf未満)

            Me._入力中_開始時間 = CDate(Me.画面_text開始時間.Text)
            Me._入力中_終了時間 = CDate(Me.画面_text終了時間.Text)
        Else
            Me.画面_lbl時間間隔.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Only period schedules copy the screen on a calendar click.
    ''' </summary>
    Public Overridable Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        If Me.スケジュール_請求_基本.Is期間あり_スケジュール Then
            Call Me.InvokeScreen2Data()
        End If
    End Sub

    ''' <summary>
    ''' Before-click hook; setting isCancel cancels the click.
    ''' </summary>
    Public Overridable Sub クライアントForm_Clickカレンダー日付_クリック前(ByVal sender As MyButton, ByRef isCancel As Boolean)
    End Sub


    ''' <summary>
    ''' Formats "item ： value".
    ''' </summary>
    Public Function Edit事業所プロパティMsg(ByVal i項目名 As String, ByVal i事業所プロパティ As String) As String
        Dim rt As String = ""
        rt = String.Format("{0} ： {1}", i項目名, i事業所プロパティ)
        Return rt
    End Function

    ''' <summary>
    ''' The four plain button styles are made system-modal; any other style is passed through
    ''' unchanged.
    ''' </summary>
    Public Function ShowMsg(ByVal msg As String, Optional ByVal button As MsgBoxStyle = MsgBoxStyle.OkOnly) As MsgBoxResult
        Select Case button
            Case MsgBoxStyle.OkOnly, _
                 MsgBoxStyle.OkCancel, _
                 MsgBoxStyle.YesNo, _
                 MsgBoxStyle.YesNoCancel
                button = MsgBoxStyle.SystemModal Or button
        End Select

        Return MsgBox(msg, button)

    End Function

    ''' <summary>
    ''' Adds a blank, then the days 1 to month end, without clearing first. Example: a 30-day month
    ''' adds 31 items.
    ''' </summary>
    Public Sub InitCombo日割(ByVal combo As ComboBox, ByVal i対象年月日 As Date)
        Dim 月末 As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.月末(i対象年月日))
        With combo.Items
            .Add("")
            For ix As Integer = 1 To 月末
                .Add(CStr(ix))
            Next
        End With
    End Sub
    ''' <summary>
    ''' Shows the per-day period length. An end before the start resets the other combo to blank.
    ''' </summary>
    Public Overridable Sub クライアントForm_日割期間_SelectedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If 画面_cmb日割_開始日.SelectedIndex > 0 AndAlso 画面_cmb日割_終了日.SelectedIndex > 0 Then
            ' Indexes equal days. Example: 10 to 12 gives 3. Start 20 with end 10 gives −9, so the
            ' combo not just changed is reset.
            Dim 日数 As Integer = 画面_cmb日割_終了日.SelectedIndex - 画面_cmb日割_開始日.SelectedIndex + 1
            If 日数 < 1 Then
                If sender.Equals(画面_cmb日割_開始日) Then
                    Me.画面_cmb日割_終了日.SelectedIndex = 0
                Else
                    Me.画面_cmb日割_開始日.SelectedIndex = 0
                End If
                Exit Sub
            End If

            画面_lbl日割_期間.Text = String.Format("【{0}日間】", CStr(日数))
        Else
            画面_lbl日割_期間.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The combos and the period label are usable only when per-day payment is chosen.
    ''' </summary>
    Public Overridable Sub クライアントForm_radio給付単位_Changed(ByVal sender As Object, ByVal e As EventArgs)
        画面_cmb日割_開始日.Enabled = Me.画面_給付単位_日割り.Checked
        画面_cmb日割_終了日.Enabled = Me.画面_給付単位_日割り.Checked

        画面_lbl日割_期間.Enabled = Me.画面_給付単位_日割り.Checked

    End Sub

    ''' <summary>
    ''' Starts with warnings off and every code at its "none" text. The arrays are sized for 1-based
    ''' use: days 1-31 and weekdays 1-7.
    ''' </summary>
    Public Sub New()
        IsScreen2Dataの処理中 = True

        加算_介護職員処遇改善加算 = "1.なし"
        加算_同一建物居住減算 = False
        加算_通所_送迎減算 = False

        加算_サービス提供体制強化 = "1.なし"
        加算_中山間地域事業所 = "1.非該当"
        加算_中山間地域利用者 = "1.非該当"
        加算_若年性認知症利用者加算 = "1.なし"
        減算_減算指定 = "1.なし"
        '短期系
        加算_短期_居住の種類 = ""
        加算_短期_送迎 = "1.なし" 'チェックボックス 1.なしor2.迎えのみor3.送りのみor4.送迎
        加算_短期_療養食 = "1.非該当"
        加算_短期_30日超 = "1.非該当"
        加算_短期_ユニットケア未整備 = "1.なし"
        加算_短期_緊急短期入所ネットワーク = "1.なし"
        加算_短期_認知症緊急対応 = "1.なし"
        加算_短期_夜勤職員の勤務条件 = "1.基準型"
        加算_短期_夜勤職員配置 = "1.なし"
        加算_短期_日帰りショート = "1.非該当"

        チェック用中山間地域事業所リスト = New List(Of String)
        チェック用中山間地域利用者リスト = New List(Of String)
        チェック用スケジュール内全事業所リスト = New List(Of String)

        タイトル_サービスコードと名称 = ""

        時間数 = 0
        日数 = 0
        カレンダ_日付List = New Boolean(31) {}
        画面_曜日ボタン = New MyButton(7) {}

        ' InitContorols later replaces this with 10.
        Me.mArcSize = 8
        mOld_PK_Key = ""

    End Sub

    ''' <summary>
    ''' These forms show no category list.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function

    ''' <summary>
    ''' Saves the stored start and end of the schedule being edited, found by update key in the
    ''' weekly or monthly list. Without a match, the schedule's current values are used; without an
    ''' office, nothing is saved.
    ''' </summary>
    Public Sub s_save吹き出しを開く時の元ネタスケジュールの開始終了時間()
        Dim s As c請求_基本 = スケジュール_請求_基本()
        If "" = s.FK_事業所 Then Exit Sub

        ' Weekly mode searches the weekly plan list; monthly mode searches the plan or record
        ' list.
        If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
            For Each w As c週間DB_データ In Me.請求_利用者情報.DB週間プラン_リスト
                If s.更新キー = w.更新キー Then
                    m初期データ_開始日時 = w.サービス開始日時
                    m初期データ_終了日時 = w.サービス終了日時
                    Exit Sub
                End If
            Next
        Else
            For Each md As c月間DB_データ In Me.請求_利用者情報._p予定または実績_月間DBデータ_リスト
                If s.更新キー = md.更新キー Then
                    m初期データ_開始日時 = md.サービス開始日時
                    m初期データ_終了日時 = md.サービス終了日時
                    Exit Sub
                End If
            Next
        End If

        m初期データ_開始日時 = s.サービス開始_日時
        m初期データ_終了日時 = s.サービス終了_日時
    End Sub

    ''' <summary>
    ''' Returns a description of the first day-service entry that overlaps the entered times, or ""
    ''' when there is none. Missing times or no office return "" at once.
    ''' </summary>
    Public Function Is通所系スケジュールの時間重複チェックOK(ByVal iサービス種類 As Integer, ByVal iFK_事業所 As String, ByVal i入力中の開始時間 As Date, ByVal i入力中の終了時間 As Date) As String
        If mAdo.isNullDate(i入力中の開始時間) OrElse mAdo.isNullDate(i入力中の終了時間) Then Return ""

        ' Weekly times are put on one fixed date, so only the time of day is compared.
        Dim 基準日_2000年1月1日 As String = "2000/01/01 "

        If "" = iFK_事業所 Then Return ""

        ' Candidates are day-service entries. The entry that matches the saved original times,
        ' with the same type and office, is left out as the schedule itself.
        Dim w通所系List As New List(Of c週間DB_データ)
        If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
            Dim d開始時間 As Date
            Dim d終了時間 As Date
            Dim d週間_開始時間 As Date
            Dim d週間_終了時間 As Date
            For Each w As c週間DB_データ In Me.請求_利用者情報.DB週間プラン_リスト
                If w.Is通所系スケジュール = False Then
                ElseIf mAdo.isNullDate(Me.m初期データ_開始日時) OrElse _
                    mAdo.isNullDate(Me.m初期データ_終了日時) Then
                    w通所系List.Add(w)
                Else
                    d開始時間 = CDate(基準日_2000年1月1日 & fc.d日付関係.時間HM(Me.m初期データ_開始日時, False))
                    d終了時間 = CDate(基準日_2000年1月1日 & fc.d日付関係.時間HM(Me.m初期データ_終了日時, False))

                    d週間_開始時間 = CDate(基準日_2000年1月1日 & fc.d日付関係.時間HM(w.サービス開始日時, False))
                    d週間_終了時間 = CDate(基準日_2000年1月1日 & fc.d日付関係.時間HM(w.サービス終了日時, False))

                    ' An entry is dropped only when it has the same type and office, overlaps, and
                    ' has exactly the original times.
                    If w.Intサービス種類 = iサービス種類 _
                        AndAlso w.FK_サービス事業所 = iFK_事業所 _
                        AndAlso fc.d日付関係.Isお互いの期間が重なっている(d開始時間, d終了時間, _
                                                        d週間_開始時間, d週間_終了時間, True) _
                        Then
                        If d開始時間 = d週間_開始時間 AndAlso _
                            d終了時間 = d週間_終了時間 Then

                        Else
                            w通所系List.Add(w)
                        End If
                    Else
                        w通所系List.Add(w)
                    End If
                End If
            Next

            ' Each candidate is tested against every selected weekday button whose weekday equals
            ' the entry's weekday.
            For Each w As c週間DB_データ In w通所系List
                For Each aYoubi As MyButton In Me.画面_曜日ボタン
                    If aYoubi Is Nothing Then Continue For
                    If aYoubi._MyIs選択状態 Then
                        Dim y As String = aYoubi._My文字列 & "曜日"
                        If w.対象_曜日 = y Then
                            '時間枠
                            Dim d入力中_開始時間 As Date = CDate(基準日_2000年1月1日 & fc.d日付関係.時間HM(i入力中の開始時間, False))
                            ' Both entered and weekly times are set on the fixed date before the
                            ' overlap test.
                            Dim d入力中_終了時間 As Date = CDate(基準日_2000年1月1日 & " " & fc.d日付関係.時間HM(i入力中の終了時間, False))

                            Dim d週間_開始 As Date = CDate(基準日_2000年1月1日 & fc.d日付関係.時間HM(w.サービス開始日時, False))
                            Dim d週間_終了 As Date = CDate(基準日_2000年1月1日 & fc.d日付関係.時間HM(w.サービス終了日時, False))

                            If fc.d日付関係.Isお互いの期間が重なっている(d入力中_開始時間, d入力中_終了時間, _
                                                               d週間_開始, d週間_終了, True) Then
                                Return "「週間」(" & w.対象_曜日 & " " & fc.d日付関係.時間HM(w.サービス開始日時, False) & " ～ " & fc.d日付関係.時間HM(w.サービス終了日時, False) & _
                                    " " & c請求_基本.Getサービス種類名称(w.Intサービス種類, en.Getサービス種類名称_オプション.番号つき) & ")"
                            End If

                        End If
                    End If
                Next
            Next

        End If

        ' Monthly entries are filtered the same way, with the same one entry left out.
        Dim m月間List As New List(Of c月間DB_データ)
        For Each m As c月間DB_データ In Me.請求_利用者情報._p予定または実績_月間DBデータ_リスト
            If m.Is通所系スケジュール = False Then
            ElseIf mAdo.isNullDate(Me.m初期データ_開始日時) OrElse _
                mAdo.isNullDate(Me.m初期データ_終了日時) Then
                m月間List.Add(m)
            Else
                Dim d開始時間 As Date
                Dim d終了時間 As Date
                Dim d月間_開始時間 As Date
                Dim d月間_終了時間 As Date

                d開始時間 = CDate(基準日_2000年1月1日 & fc.d日付関係.時間HM(Me.m初期データ_開始日時, False))
                d終了時間 = CDate(基準日_2000年1月1日 & fc.d日付関係.時間HM(Me.m初期データ_終了日時, False))

                d月間_開始時間 = CDate(基準日_2000年1月1日 & fc.d日付関係.時間HM(m.サービス開始日時, False))
                d月間_終了時間 = CDate(基準日_2000年1月1日 & fc.d日付関係.時間HM(m.サービス終了日時, False))

                If m.Intサービス種類 = iサービス種類 _
                    AndAlso m.FK_サービス事業所 = iFK_事業所 _
                    AndAlso fc.d日付関係.Isお互いの期間が重なっている(d開始時間, d終了時間, _
                                                    d月間_開始時間, d月間_終了時間, True) _
                Then
                    If d開始時間 = d月間_開始時間 AndAlso _
                    d終了時間 = d月間_終了時間 Then

                    Else
                        m月間List.Add(m)
                    End If

                Else
                    m月間List.Add(m)
                End If
            End If
        Next


        ' Each selected day of the billing month puts the entered times on that date and compares
        ' them with the entry's real start and end.
        For Each m As c月間DB_データ In m月間List
            Dim 選択日リスト() As Boolean = Me.画面_dateカレンダー._My選択日リスト
            For ix As Integer = 1 To fc.d日付関係.日付D_Int(Me.請求_利用者情報.請求年月_月末)
                If 選択日リスト(ix) Then
                    Dim sc対象年月日 As Date = fc.d日付関係.西暦YMD_Date日指定(Me.請求_利用者情報.請求年月_月初, ix)

                    Dim d入力中_開始時間 As Date = CDate(fc.d日付関係.西暦YMD(sc対象年月日) & " " & fc.d日付関係.時間HM(i入力中の開始時間, False))
                    Dim d入力中_終了時間 As Date = CDate(fc.d日付関係.西暦YMD(sc対象年月日) & " " & fc.d日付関係.時間HM(i入力中の終了時間, False))
                    Dim d月間_開始時間 As Date = m.サービス開始日時
                    Dim d月間_終了時間 As Date = m.サービス終了日時

                    If fc.d日付関係.Isお互いの期間が重なっている(d入力中_開始時間, d入力中_終了時間, _
                                                       d月間_開始時間, d月間_終了時間, True) Then
                        Return "「月間」(" & fc.d日付関係.和暦MM月DD日空白HH_colon_MM(m.サービス開始日時) & " ～ " & _
                            fc.d日付関係.時間HM(m.サービス終了日時, False) & " " & _
                            c請求_基本.Getサービス種類名称(m.Intサービス種類, en.Getサービス種類名称_オプション.番号つき) & ")"
                    End If
                End If
            Next
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Returns False when a public subsidy starts or ends mid-month in the billing month and a
    ''' monthly-fee service is not billed per day; otherwise it returns True. An empty subsidy list
    ''' returns True at once.
    ''' </summary>
    Public Shared Function f_Check公費月途中と月額サービス(ByVal i請求_利用者情報 As c請求_利用者情報, ByVal is日割で算定 As Boolean, ByVal iサービス種類 As Integer, ByVal iサービス種別 As String) As Boolean
        If Not i請求_利用者情報 Is Nothing AndAlso _
            Not i請求_利用者情報.公費リスト Is Nothing AndAlso _
            0 = i請求_利用者情報.公費リスト.Count Then Return True
        '公費が無なら、どんな状況でも不正ではない

        Dim is月途中の公費が存在 As Boolean = False
        ' Stops at the first subsidy found that starts or ends mid-month.
        For Each kh As c請求_公費情報 In i請求_利用者情報.公費リスト
            ' A start in the billing month on any day but the 1st counts as mid-month.
            If fc.d日付関係.西暦YM_Int(i請求_利用者情報.請求年月_月初) = fc.d日付関係.西暦YM_Int(kh.有効期間_開始) AndAlso _
                1 <> fc.d日付関係.日付D_Int(kh.有効期間_開始) Then
                '月途中開始
                is月途中の公費が存在 = True
                Exit For
            End If
            ' An end in the billing month before its last day counts as mid-month. Example: an end
            ' on the 20th of a 30-day billing month.
            If fc.d日付関係.西暦YM_Int(i請求_利用者情報.請求年月_月末) = fc.d日付関係.西暦YM_Int(kh.有効期間_終了) Then
                If fc.d日付関係.日付D_Int(i請求_利用者情報.請求年月_月末) = fc.d日付関係.日付D_Int(kh.有効期間_終了) Then

                Else
                    '月途中終了
                    is月途中の公費が存在 = True
                    Exit For
                End If
            End If
        Next
        ' With no mid-month subsidy the check passes.
        If is月途中の公費が存在 = False Then Return True
        '公費が月途中でないなら正常

        If is日割で算定 Then
        ElseIf (13 = iサービス種類 AndAlso 1 = fc.ToInt(iサービス種別, False)) OrElse
                        61 = iサービス種類 OrElse
                        65 = iサービス種類 OrElse
                        66 = iサービス種類 OrElse
                        (73 = iサービス種類 AndAlso 4 <> fc.ToInt(iサービス種別, False)) OrElse
                        (75 = iサービス種類 AndAlso 4 <> fc.ToInt(iサービス種別, False)) OrElse
                        (76 = iサービス種類 AndAlso 4 <> fc.ToInt(iサービス種別, False) AndAlso 5 <> fc.ToInt(iサービス種別, False)) OrElse
                        (77 = iサービス種類 AndAlso 4 <> fc.ToInt(iサービス種別, False) AndAlso 5 <> fc.ToInt(iサービス種別, False)) OrElse
                        (71 = iサービス種類 AndAlso (0 = fc.ToInt(iサービス種別, False) OrElse 2 = fc.ToInt(iサービス種別, False))) Then

            ' Reached for monthly-fee kinds: type 13 kind 1; 61, 65 and 66; 73 and 75 unless kind
            ' 4; 76 and 77 unless kind 4 or 5; 71 kinds 0 or 2.
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Fixed message for the case where 給付単位 cannot be set to one month.
    ''' </summary>
    Public Shared Function f_Show公費が月途中と月額サービス_メッセージ(ByVal i請求_利用者情報 As c請求_利用者情報) As String
        Dim msg As String = "公費が月途中開始または終了なので、給付単位を「１ヶ月間」にできません。"
        Return msg
    End Function
End Class
