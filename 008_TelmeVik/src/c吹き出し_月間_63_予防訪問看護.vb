' Runs the edit bubble for one preventive home-nursing schedule entry. The constructor creates the
' form, wires its control events and wraps the schedule in shared data. 初期表示処理 loads the schedule
' into the controls, and InvokeScreen2Data later writes control state back, rebuilds the schedule
' and recomputes units. Control events go through クライアントForm_Value_Changed, which enforces the
' month-level rules for the emergency-visit, special-management, first-visit and
' discharge-guidance add-ons before syncing. The flag mIsScreen2Dataの処理中 is shared by all of these
' methods; code that sets controls itself saves the flag, raises it and restores it, so
' CheckedChanged events do not re-enter the sync.
Imports System.Collections.Generic

Public Class c吹き出し_月間_63_予防訪問看護
    Inherits c吹き出し_画面_共通

    ''' <summary>
    ''' Created in the constructor and released by クライアントForm_Nothing. Every screen property and
    ''' handler in this class reads controls through this reference.
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_63_予防訪問看護
    Public mData As c吹き出し_データ_共通
    ''' <summary>
    ''' Sized to 32 by the constructor so days 1 to 31 index directly, with slot 0 unused. It is
    ''' handed to 初期表示_共通 during the initial display.
    ''' </summary>
    Dim m提供票日付リスト() As Boolean
    ''' <summary>
    ''' Starts True so that control events raised while the form is built and filled return early.
    ''' 初期表示処理 clears it just before the first InvokeScreen2Data.
    ''' </summary>
    Dim mIsScreen2Dataの処理中 As Boolean = True

    '看護系加算のデフォルト設定に使う
    Dim m介護_月単位情報 As New c請求_月単位情報("", 0)
    ''' <summary>
    ''' Care-insurance monthly schedules that IsDataOK checks for same-day conflicts between care
    ''' and medical home nursing. It is replaced by the constructor argument when one is passed.
    ''' </summary>
    Dim m介護_月間スケジュール_リスト As New List(Of c月間DB_データ)
    ''' <summary>
    ''' Offices relevant to the first-visit add-on. The list is passed to both the initial-display
    ''' check and the office-change check of that checkbox.
    ''' </summary>
    Dim m初回加算事業所リスト As List(Of String)
    ''' <summary>
    ''' PK of the office chosen most recently. The default helpers use it to pick the matching
    ''' monthly and weekly records of the same service type.
    ''' </summary>
    Dim m選択済み_FK_事業所 As String
    ''' <summary>
    ''' Special-management category that was already designated when an office was loaded.
    ''' Value_Changed uses it to restore radio Ⅰ for 2 or radio Ⅱ for 3.
    ''' </summary>
    Dim m特別管理加算区分_設定済み値 As String
    ''' <summary>
    ''' Office-level setting whose leading character "2" means the office supports the add-on.
    ''' Ticking the checkbox against any other value triggers a warning message.
    ''' </summary>
    Dim m緊急時訪問看護加算_デフォルト値 As String
    ''' <summary>
    ''' Office-level special-management setting. The leading "2" rule applies when warning in
    ''' Value_Changed, and a ToInt value of at least 2 is required when defaults are applied after
    ''' office selection.
    ''' </summary>
    Dim m特別管理体制_デフォルト値 As String
    ''' <summary>
    ''' Set by Value_Changed to the control that raised the current event and cleared again
    ''' afterwards. InvokeScreen2Data reconciles the designated emergency office only while this is
    ''' non-Nothing.
    ''' </summary>
    Dim mCtl_chk緊急時加算 As Control
    ''' <summary>
    ''' Holds the special-management checkbox or either of its radios while the event is handled.
    ''' This makes InvokeScreen2Data reconcile the designated special-management office and
    ''' category.
    ''' </summary>
    Dim mCtl_chk特別管理加算 As Control
    ''' <summary>
    ''' Set to the discharge-guidance checkbox while its event is handled, and cleared together with
    ''' the other two markers.
    ''' </summary>
    Dim mCtl_chk退院時共同 As Control


    ''' <summary>
    ''' Builds the form and the shared data for an existing or new schedule. The optional month info
    ''' and monthly list replace the empty defaults only when they are supplied.
    ''' </summary>
    Public Sub New(ByRef iスケジュールデータ As c月間スケジュール63_予防訪問看護, _
                   ByRef riyosyaInf As c請求_利用者情報, _
                   ByRef i提供票_日付リスト() As Boolean, _
                   ByVal i中山間地域事業所リスト As List(Of String), _
                   ByVal i中山間地域利用者リスト As List(Of String), _
                   ByVal i初回加算事業所リスト As List(Of String), _
                   ByVal iスケジュール内全事業所リスト As List(Of String), _
                   Optional ByVal i医療_請求_利用者情報 As c医療_請求_利用者情報 = Nothing, _
                   Optional ByVal i月単位情報 As c請求_月単位情報 = Nothing, _
                   Optional ByVal i月間スケジュール_リスト As List(Of c月間DB_データ) = Nothing)

        If i月単位情報 IsNot Nothing Then
            Me.m介護_月単位情報 = i月単位情報
        End If
        If i月間スケジュール_リスト IsNot Nothing Then
            Me.m介護_月間スケジュール_リスト = i月間スケジュール_リスト
        End If

        ' Restricts the office list to the service type of this schedule.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)
        Me.クライアントForm = New f吹き出し_63_予防訪問看護
        ' Keeps the previously current client form in Run.SaveクライアントForm before this form becomes
        ' the current one.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = Me.クライアントForm
        ' Handlers are attached before mData exists. This works only because the flag is still
        ' True, so any event raised now returns before touching mData.
        Me.AddHandler_Sub()
        ' The control list comes from the base class, and the shared data object binds it to the
        ' user info, the schedule and the optional medical user info.
        Me.mData = New c吹き出し_データ_共通(MyBase.CreateControlList(), riyosyaInf, iスケジュールデータ, i医療_請求_利用者情報)

        Me.m初回加算事業所リスト = i初回加算事業所リスト
        Me.チェック用中山間地域事業所リスト = i中山間地域事業所リスト
        Me.チェック用中山間地域利用者リスト = i中山間地域利用者リスト
        Me.チェック用スケジュール内全事業所リスト = iスケジュール内全事業所リスト

        ' ReDim with upper bound 31 gives indices 0 to 31. When a ticket list is supplied it must
        ' also have at least 32 elements, because days 1 to 31 are copied from it.
        ReDim Me.m提供票日付リスト(31)
        If i提供票_日付リスト IsNot Nothing Then
            ' When dates come from a provision-ticket list, the calendar is disabled and the days
            ' are taken from that list instead.
            Me.クライアントForm.dateカレンダー.Enabled = False
            Dim i As Integer
            For i = 1 To 31
                Me.m提供票日付リスト(i) = i提供票_日付リスト(i)
            Next
        End If

    End Sub

#Region "画面コントロール"
    ''' <summary>
    ''' These overrides hand the form's controls to the base class so that shared logic can read and
    ''' update them.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_base背景() As PictureBox
        Get
            Return Me.クライアントForm.base背景
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_picタイトル() As PictureBox
        Get
            Return Me.クライアントForm.picタイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblサービス種類タイトル() As Label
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
    Public Overrides ReadOnly Property 画面_lbl時間間隔() As Label
        Get
            Return Me.クライアントForm.lblDuration
        End Get
    End Property
    ''' <summary>
    ''' Returns Nothing, so base-class code receives no start-date panel from this screen; the
    ''' end-date property below does the same.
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
            Return Me.クライアントForm.lblMsg
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl単位数() As Label
        Get
            Return Me.クライアントForm.lbl単位数
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl事業所名称() As Label
        Get
            Return Me.クライアントForm.lbl事業所名称
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_OK_ボタン() As Button
        Get
            Return Me.クライアントForm.btnOK
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Cancel_ボタン() As Button
        Get
            Return Me.クライアントForm.btnCancel
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_削除_ボタン() As Button
        Get
            Return Me.クライアントForm.btn削除
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ツールチップ() As ToolTip
        Get
            Return Me.クライアントForm.ToolTip1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算() As CheckBox
        Get
            Return Me.クライアントForm.chkサービス提供体制強化加算
        End Get
    End Property
    ''' <summary>
    ''' Maps the generically named panel and checkboxes of this form onto the base-class properties
    ''' for region and same-building handling.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_事業所提供地域() As Panel
        Get
            Return Me.クライアントForm.Panel2
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_中山間地域事業所() As CheckBox
        Get
            Return Me.クライアントForm.CheckBox1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_中山間地域利用者() As CheckBox
        Get
            Return Me.クライアントForm.CheckBox4
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_同一建物居住減算() As CheckBox
        Get
            Return Me.クライアントForm.CheckBox5
        End Get
    End Property
    ''' <summary>
    ''' Day-of-week text used for weekly data. It is read from the schedule after casting it to the
    ''' preventive home-nursing type.
    ''' </summary>
    Public Overrides ReadOnly Property 週間データ用_曜日() As String
        Get
            Return CType(Me.mData.スケジュールデータ, c月間スケジュール63_予防訪問看護).週間データ用_曜日
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Creates a fresh schedule for new start and end times and an office cache entry. Every add-on
    ''' flag and every designated-office field is copied from the current schedule.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As c請求_基本
        Dim wNewSchedule As c月間スケジュール63_予防訪問看護 = Nothing
        Dim wSchedule As c月間スケジュール63_予防訪問看護 = Me.mData.スケジュールデータ

        ' While medical home-nursing processing is active, an empty medical record is attached so
        ' the constructor below always receives one.
        If Me.Is医療訪問看護処理中 AndAlso wSchedule._医療_訪問看護スケジュール Is Nothing Then
            wSchedule._医療_訪問看護スケジュール = New c医療_月間DB_データ
        End If
        ' The same-building reduction is taken from the base-class property rather than from the
        ' old schedule; all other add-on arguments come straight from wSchedule.
        wNewSchedule = New c月間スケジュール63_予防訪問看護(fc.ToInt(wSchedule.サービス種類, False), True, wSchedule.更新キー, jjV2, Me.mData.請求_利用者情報.公費リスト, _
                                                          サービス開始日時, サービス終了日時, _
                                                          wSchedule.資格者区分, wSchedule.有無_二人訪問, wSchedule.有無_二人訪問_30分未満, wSchedule.有無_時間延長, _
                                                          wSchedule.有無_緊急時訪問看護, wSchedule.特別管理加算区分, wSchedule.有無_緊急時夜朝加算, _
                                                          wSchedule.指定済み_緊急時訪問加算_FK_事業所, wSchedule.指定済み_特別管理加算_FK_事業所, wSchedule.指定済み_特別管理加算_区分, _
                                                          wSchedule.指定済み_退院時共同指導加算_FK_事業所_1回目, wSchedule.指定済み_退院時共同指導加算_サービス種類_1回目, wSchedule.摘要_指導加算_指導日_1回目, _
                                                          wSchedule.指定済み_退院時共同指導加算_FK_事業所_2回目, wSchedule.指定済み_退院時共同指導加算_サービス種類_2回目, wSchedule.摘要_指導加算_指導日_2回目, _
                                                          wSchedule.対象_XX_サービス提供体制強化, wSchedule.Is中山間地域_事業所加算, wSchedule.Is中山間地域_利用者加算, _
                                                          wSchedule.有無_初回加算, wSchedule.有無_一日で２回超, wSchedule.有無_強制でリハビリ2超, _
                                                          Me.加算_同一建物居住減算, wSchedule._医療_訪問看護スケジュール)
        Return wNewSchedule
    End Function

    ''' ----------------------------------------------------------------------
    ''' <summary>
    ''' 吹き出しクライアントから呼ばれる
    ''' </summary>
    ''' ----------------------------------------------------------------------
    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' Controls are initialised first. The calendar is shown only in monthly mode, and weekly
        ' mode runs its own initialisation instead; 初期表示処理 must come last because it fills the
        ' initialised controls.
        With Me.クライアントForm
            Me.InitContorols()
            If Me.データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                Me.InitControls_週間()
            Else
                .dateカレンダー.Visible = True
            End If
        End With
        Me.初期表示処理()
    End Sub
    ''' <summary>
    ''' Drops the form reference once the client form is gone.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Me.mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function
    ''' <summary>
    ''' Returns False if either check finds a blocking condition; otherwise it returns True.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Dim isコンフリクトあり As Boolean = False

        ' The called check sets isコンフリクトあり when a care-insurance visit collides with a medical
        ' home-nursing visit on any of this schedule's days.
        c吹き出し_月間_13_訪問看護.check訪問看護_介護と医療_同日算定(Me.m介護_月間スケジュール_リスト, Me.mData.スケジュールデータ, Me.mData.スケジュールデータ.日付リスト, isコンフリクトあり)
        If isコンフリクトあり Then
            Return False
        End If
        '↓↓↓2014/07/17 追加(S) ----------------------------------------------
        If c吹き出し_月間_13_訪問看護.f_Is同日に訪問看護リハビリ２超スケジュールが存在するため中断するか( _
                                   Me.データ_週間or月間, Me.mData.スケジュールデータ, Me.請求_利用者情報().DB週間プラン_リスト, Me.請求_利用者情報()._p予定または実績_月間DBデータ_リスト, _
                                   Me.画面_dateカレンダー._My選択日リスト) Then
            Return False
        End If
        '↑↑↑2014/07/17 追加(E) ----------------------------------------------

        Return True
    End Function
    ''' <summary>
    ''' Asserts that the office cache is present, gives the caller a fresh empty errItems list and
    ''' returns True.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        Dim wSchedule As c月間スケジュール63_予防訪問看護
        Dim wJigyosyoInfData As cCashJigyosyo
        Dim wcheck As Boolean
        Dim wstrMsg As String

        _Assert(iキャッシュ_データ IsNot Nothing, "プロパティ確認：事業所情報がNothing")
        errItems = New List(Of String)
        With Me
            wcheck = True
            wstrMsg = ""
            wSchedule = Me.mData.スケジュールデータ
            wJigyosyoInfData = iキャッシュ_データ
        End With
        Return wcheck
    End Function
#Region "画面初期表示"
    '*****************************************************************
    '** 既存データ_サービスがある場合 or 新規 の初期表示
    '*****************************************************************
    Public Sub 初期表示処理()
        Dim wSchedule As c月間スケジュール63_予防訪問看護
        Dim wJigyosyo As cCashJigyosyo
        Dim isオプションをリハビリ２超へ拡張 As Boolean
        Dim is自社の担当事業所 As Boolean

        With Me.クライアントForm
            wSchedule = Me.mData.スケジュールデータ
            ' Office defaults are loaded only when an office is set. The designated
            ' special-management category is copied into the current category so the checkbox test
            ' below sees it.
            If "" <> wSchedule.FK_事業所 Then
                wJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(wSchedule.FK_事業所)
                Me.m緊急時訪問看護加算_デフォルト値 = wJigyosyo.詳細_介護予防訪問看護_緊急時訪問看護加算
                Me.m特別管理体制_デフォルト値 = wJigyosyo.詳細_介護予防訪問看護_特別管理
                Me.m特別管理加算区分_設定済み値 = wSchedule.指定済み_特別管理加算_区分
                wSchedule.特別管理加算区分 = wSchedule.指定済み_特別管理加算_区分
            End If

            .cmb資格者区分.SelectedItem = wSchedule.資格者区分
            ' Mid(x, 1, 1) reads the leading digit of coded values such as "2.該当", where "2" means
            ' applicable. The second flag then decides between the under-30 and 30-plus radios.
            If "2" = Mid(wSchedule.有無_二人訪問, 1, 1) Then
                .radio複数名訪問_30分未満.Checked = ("2" = Mid(wSchedule.有無_二人訪問_30分未満, 1, 1))
                .radio複数名訪問_30分以上.Checked = Not ("2" = Mid(wSchedule.有無_二人訪問_30分未満, 1, 1))
            Else
                .radio複数名訪問_なし.Checked = True
            End If
            .chk1時間30分以上.Checked = ("2" = Mid(wSchedule.有無_時間延長, 1, 1))

            ' The emergency box is ticked only when both conditions hold: the flag is applicable
            ' and this schedule's office is the designated office. For example, "2.該当" with
            ' another office designated leaves it unticked.
            .chk緊急時訪問加算.Checked = (("2" = Mid(wSchedule.有無_緊急時訪問看護, 1, 1)) AndAlso _
                                           (wSchedule.指定済み_緊急時訪問加算_FK_事業所 = wSchedule.FK_事業所))
            ' Special management needs a category above 1, that is 2 (Ⅰ) or 3 (Ⅱ), and the
            ' designated office must be this office. When neither radio applies, both are cleared
            ' and disabled.
            .chk特別管理加算.Checked = (1 < fc.ToInt(wSchedule.特別管理加算区分, False) AndAlso _
                                         wSchedule.指定済み_特別管理加算_FK_事業所 = wSchedule.FK_事業所)
            If .chk特別管理加算.Checked AndAlso 2 = fc.ToInt(wSchedule.指定済み_特別管理加算_区分, False) Then
                .rdo特別管理加算Ⅰ.Checked = True
            ElseIf .chk特別管理加算.Checked AndAlso 3 = fc.ToInt(wSchedule.指定済み_特別管理加算_区分, False) Then
                .rdo特別管理加算Ⅱ.Checked = True
            Else
                .rdo特別管理加算Ⅰ.Checked = False
                .rdo特別管理加算Ⅱ.Checked = False
                .rdo特別管理加算Ⅰ.Enabled = False
                .rdo特別管理加算Ⅱ.Enabled = .rdo特別管理加算Ⅰ.Enabled
            End If

            .chk緊急時訪問_夜朝加算.Checked = ("2" = Mid(wSchedule.有無_緊急時夜朝加算, 1, 1))


            ' The helper decides the first-visit state from the stored flag, the office list and
            ' this office.
            .chk初回加算.Checked = Me.check初回加算_初期表示(wSchedule.有無_初回加算, _
                                                             Me.m初回加算事業所リスト, _
                                                             wSchedule.FK_事業所)
            ' Discharge guidance is ticked only when first-visit is not, because Value_Changed
            ' refuses to allow both in the same month.
            .chk退院時共同指導加算.Checked = ((.chk初回加算.Checked = False) AndAlso _
                                               (Me.請求_利用者情報()._p予定または実績_月単位情報DBデータ._pIs退院時共同指導加算を算定中))
            ' A guidance date is shown only for a round that has an office assigned. IIf evaluates
            ' both branches whichever way the test goes.
            .date退院時共同指導加算1回目_指導日._My日付 = IIf("" <> Me.請求_利用者情報()._p予定または実績_月単位情報DBデータ._p退院時共同指導加算_FK_事業所_1回目, _
                                                          Me.請求_利用者情報()._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_摘要_指導日_1回目, _
                                                          Nothing)
            .date退院時共同指導加算2回目_指導日._My日付 = IIf("" <> Me.請求_利用者情報()._p予定または実績_月単位情報DBデータ._p退院時共同指導加算_FK_事業所_2回目, _
                                                          Me.請求_利用者情報()._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_摘要_指導日_2回目, _
                                                          Nothing)
            .chk退院時共同指導加算_1回目.Checked = ("" <> Me.請求_利用者情報()._p予定または実績_月単位情報DBデータ._p退院時共同指導加算_FK_事業所_1回目)
            .chk退院時共同指導加算_2回目.Checked = ("" <> Me.請求_利用者情報()._p予定または実績_月単位情報DBデータ._p退院時共同指導加算_FK_事業所_2回目)
            '↓↓↓'14/05/22 追加(S) ----------------------------------------------
            is自社の担当事業所 = Me.請求_利用者情報().保険証情報.Is自社の利用者
            If is自社の担当事業所 Then
                .chkリハビリ2超.Visible = False
            Else
                .chkリハビリ2超.Enabled = (2 = fc.ToInt(wSchedule.資格者区分, False))
                .chkリハビリ2超.Checked = ("2" = Mid(wSchedule.有無_強制でリハビリ2超, 1, 1))
                .chkリハビリ2超.Visible = True
            End If
            '↑↑↑'14/05/22 追加(E) ----------------------------------------------

            If Me.mData.スケジュールデータ.サービスコード = "" Then
            End If

            ' Common initialisation runs with the flag still True. The flag must be cleared before
            ' InvokeScreen2Data, or that call would return at once.
            Me.初期表示_共通(Me.m提供票日付リスト)
            Me.mIsScreen2Dataの処理中 = False
            Me.InvokeScreen2Data()
        End With
        m事業所リスト.RefreshJigyosyoList()
    End Sub
#End Region
#Region "契約外サービス対応  一括請求サービスコード"
    ''' <summary>
    ''' Re-applies add-on defaults after an office is picked. It returns immediately while the flag
    ''' is raised, so an office set during initial display or a sync does not reset anything.
    ''' </summary>
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
        If Me.mIsScreen2Dataの処理中 Then
            Return
        End If

        With Me.クライアントForm
            Dim wSchedule As c月間スケジュール63_予防訪問看護
            Dim wScreen2Dataの処理中 As Boolean
            Dim w暦年月 As Integer

            wSchedule = Me.mData.スケジュールデータ
            ' The month is taken from the first day of the billing month. Office settings that
            ' depend on time are resolved for that month and this service type.
            w暦年月 = fc.d日付関係.西暦YM_Int(Me.請求_利用者情報.請求年月_月初)
            Me.m選択済み_FK_事業所 = jjV2.PK_サービス事業者
            Me.m緊急時訪問看護加算_デフォルト値 = jjV2.f_Get事象優先_事業所体制_訪問看護_緊急時加算(wSchedule.intサービス種類, w暦年月)
            Me.m特別管理体制_デフォルト値 = jjV2.f_Get事象優先_事業所体制_訪問看護_特別管理加算(wSchedule.intサービス種類, w暦年月)
            Me.m特別管理加算区分_設定済み値 = wSchedule.指定済み_特別管理加算_区分

            ' The flag is raised so that the checkbox changes below do not start Value_Changed. It
            ' is restored once the emergency-visit part is finished.
            wScreen2Dataの処理中 = Me.mIsScreen2Dataの処理中
            Me.mIsScreen2Dataの処理中 = True
            ' When other schedules exist outside this time slot, a ticked emergency box is kept
            ' only if the new office is the designated one. When no such schedules exist, the new
            ' office becomes the designated office.
            If .chk緊急時訪問加算.Checked Then
                If c吹き出し_月間_13_訪問看護.f_Is同一時間帯以外のスケジュールあり(Me.データ_週間or月間, Me.mData.スケジュールデータ, Me.請求_利用者情報().DB週間プラン_リスト, Me.請求_利用者情報()._p予定または実績_月間DBデータ_リスト, _
                                               Me.画面_dateカレンダー._My選択日リスト) Then
                    If jjV2.PK_サービス事業者 <> wSchedule.指定済み_緊急時訪問加算_FK_事業所 Then
                        .chk緊急時訪問加算.Checked = False
                    End If
                Else
                    '同一時間帯以外にもう一つのサービスが存在しない ==> 初めて選択するサービスのいずれか
                    wSchedule.指定済み_緊急時訪問加算_FK_事業所 = jjV2.PK_サービス事業者
                End If

            Else
                ' When the box is unticked and the new office is already the designated one, the
                ' box is ticked again.
                If jjV2.PK_サービス事業者 = wSchedule.指定済み_緊急時訪問加算_FK_事業所 Then .chk緊急時訪問加算.Checked = True
            End If

            ' Special management follows the same rule as the emergency box. Untick also clears
            ' both radios, and re-ticking requires the designated category to be at least 2.
            If .chk特別管理加算.Checked Then
                If c吹き出し_月間_13_訪問看護.f_Is同一時間帯以外のスケジュールあり(Me.データ_週間or月間, Me.mData.スケジュールデータ, Me.請求_利用者情報().DB週間プラン_リスト, Me.請求_利用者情報()._p予定または実績_月間DBデータ_リスト, _
                                               Me.画面_dateカレンダー._My選択日リスト) Then
                    If jjV2.PK_サービス事業者 <> wSchedule.指定済み_特別管理加算_FK_事業所 Then
                        .chk特別管理加算.Checked = False
                        .rdo特別管理加算Ⅰ.Checked = False
                        .rdo特別管理加算Ⅱ.Checked = False
                    End If
                Else
                    wSchedule.指定済み_特別管理加算_FK_事業所 = jjV2.PK_サービス事業者
                End If
            Else
                If jjV2.PK_サービス事業者 = wSchedule.指定済み_特別管理加算_FK_事業所 Then
                    If 2 <= fc.ToInt(wSchedule.指定済み_特別管理加算_区分, False) Then .chk特別管理加算.Checked = True
                End If
            End If


            ' First-visit is re-evaluated against the office list for the current office.
            .chk初回加算.Checked = Me.check初回加算_事業所変更時(.chk初回加算.Checked, Me.m初回加算事業所リスト, wSchedule.FK_事業所)


            '*) 以下が最優先
            If 2 <> fc.ToInt(Me.m緊急時訪問看護加算_デフォルト値, False) Then
                '初期状態が２でなければOFFする
                .chk緊急時訪問加算.Checked = False
            End If
            '(既存データ_サービスを新規作成) or (新規選択) の場合 
            If .chk緊急時訪問加算.Checked AndAlso _
               ("" = wSchedule.指定済み_緊急時訪問加算_FK_事業所 _
                  OrElse _
                jjV2.PK_サービス事業者 = wSchedule.指定済み_緊急時訪問加算_FK_事業所) Then
                wSchedule.指定済み_緊急時訪問加算_FK_事業所 = jjV2.PK_サービス事業者

            Else
                '(既存データ_サービスを新規作成) の時
                '    「緊急時訪問加算」は指定済み事業所と同じときのみ表示、選択可能とする
                If jjV2.PK_サービス事業者 = wSchedule.指定済み_緊急時訪問加算_FK_事業所 Then
                    wSchedule.指定済み_緊急時訪問加算_FK_事業所 = ""
                End If
            End If
            Me.mIsScreen2Dataの処理中 = wScreen2Dataの処理中
            ' Special management stays on for setting values of 2 or more. Clearing a designation
            ' held by this office also blanks its category.
            If 2 > fc.ToInt(Me.m特別管理体制_デフォルト値, False) Then
                '初期状態が２でなければOFFする
                .chk特別管理加算.Checked = False
            End If
            '(既存データ_サービスを新規作成) or (新規選択) の場合
            If .chk特別管理加算.Checked AndAlso _
               ("" = wSchedule.指定済み_特別管理加算_FK_事業所 _
                  OrElse _
                jjV2.PK_サービス事業者 = wSchedule.指定済み_特別管理加算_FK_事業所) Then
                wSchedule.指定済み_特別管理加算_FK_事業所 = jjV2.PK_サービス事業者

            Else
                '(既存データ_サービスを新規作成) の時
                '    「特別管理加算」は指定済み事業所と同じときのみ表示、選択可能とする
                If jjV2.PK_サービス事業者 = wSchedule.指定済み_特別管理加算_FK_事業所 Then
                    wSchedule.指定済み_特別管理加算_FK_事業所 = ""
                    wSchedule.指定済み_特別管理加算_区分 = ""
                End If
            End If

            ' First-visit defaults must come before the guidance defaults, because both of the
            ' later helpers read the first-visit checkbox to decide whether to tick discharge
            ' guidance.
            Me.s_set初回加算_デフォルト値()
            Me.s_set看護系加算のデフォルト設定()
            Me.s_set退院時共同指導加算_デフォルト値()

        End With
    End Sub

#End Region
#Region "コントロール　変更通知_項目別に処理を 記述 するところ"
    ''' ----------------------------------------------------------------------
    ''' <summary>
    ''' データ ==> 画面
    ''' </summary>
    ''' ----------------------------------------------------------------------
    '*****************************************************************
    '** データ ==> 画面
    '*****************************************************************
    Public Overrides Function InvokeScreen2Data() As Boolean
        Dim wBTN_OK As Button

        If Me.mIsScreen2Dataの処理中 Then
            Return True
        End If
        Me.mIsScreen2Dataの処理中 = True

        ' The base class syncs its shared controls first, and this class then handles the
        ' nursing-specific ones.
        Call MyBase.InvokeScreen2Data()
        Dim w開始時間 As String = "" '画面表示値
        Dim w終了時間 As String = "" '画面表示値
        Dim wService As String = ""
        Dim wSchedule As c月間スケジュール63_予防訪問看護
        Dim w資格者区分 As String
        ' Leading "1" means not applicable or none. These values stand unless a control below
        ' switches them to the "2" form.
        Dim w二人訪問 As String = "1.非該当"
        Dim w二人訪問_30分未満 As String = "1.非該当"
        Dim w時間延長 As String = "1.非該当"
        Dim w緊急時訪問看護加算 As String = "1.非該当"
        Dim w緊急時訪問看護加算_FK_事業所 As String
        Dim w特別管理加算の有無_FK_事業所 As String
        Dim w特別管理加算の有無_区分 As String
        Dim w_dte As Date = Nothing
        Const conデフォルト_区分 As String = "1.なし"
        Dim w事業所_PK As String
        Dim 強制でリハビリ2超の有無 As String = "1.非該当"
        Dim w初回加算 As String = "1.なし"
        Dim wサービス提供強化加算 As String = "1.なし"
        Dim w緊急時訪問_夜朝加算 As String = "1.非該当"
        Dim w緊急時夜朝加算_条件 As Boolean
        Dim wスケジュール13 As c月間スケジュール13_訪問看護
        Dim w_str As String

        With Me.クライアントForm
            wSchedule = Me.mData.スケジュールデータ

            ' OK is disabled at the start of every sync. The error path also keeps it disabled.
            .btnOK.Enabled = False
            w資格者区分 = ""
            ' Work copies start from the current designations, so an event that does not come from
            ' these controls leaves them unchanged.
            w緊急時訪問看護加算_FK_事業所 = wSchedule.指定済み_緊急時訪問加算_FK_事業所
            w特別管理加算の有無_FK_事業所 = wSchedule.指定済み_特別管理加算_FK_事業所
            w特別管理加算の有無_区分 = wSchedule.指定済み_特別管理加算_区分
            w_dte = #12:00:00 AM#
            w事業所_PK = wSchedule.FK_事業所

            If .cmb資格者区分.SelectedItem IsNot Nothing Then
                w資格者区分 = .cmb資格者区分.SelectedItem
            End If

            ' Designations are reconciled only when the emergency checkbox raised the event. A
            ' tick with no designation claims it for this office, and a tick against another
            ' office is undone. An untick releases a designation held by this office. For example,
            ' with office A designated, a tick made while editing office B is removed again.
            If Me.mCtl_chk緊急時加算 IsNot Nothing Then
                If .chk緊急時訪問加算.Checked Then
                    If "" = w緊急時訪問看護加算_FK_事業所 Then
                        w緊急時訪問看護加算_FK_事業所 = w事業所_PK
                    Else
                        If w緊急時訪問看護加算_FK_事業所 <> w事業所_PK Then
                            .chk緊急時訪問加算.Checked = False
                        End If
                    End If
                Else
                    If w緊急時訪問看護加算_FK_事業所 = w事業所_PK Then
                        w緊急時訪問看護加算_FK_事業所 = ""
                    End If
                End If
            End If
            ' The applicable flag also requires an office to be set.
            If .chk緊急時訪問加算.Checked And ("" <> Me.mData.スケジュールデータ.FK_事業所) Then
                w緊急時訪問看護加算 = "2.該当"
            End If

            ' Same reconciliation as the emergency box. Releasing the designation also resets the
            ' category to "1.なし".
            If Me.mCtl_chk特別管理加算 IsNot Nothing Then
                If .chk特別管理加算.Checked Then
                    If "" = w特別管理加算の有無_FK_事業所 Then
                        w特別管理加算の有無_FK_事業所 = w事業所_PK
                    Else
                        If w特別管理加算の有無_FK_事業所 <> w事業所_PK Then
                            .chk特別管理加算.Checked = False
                        End If
                    End If
                Else
                    If w特別管理加算の有無_FK_事業所 = w事業所_PK Then
                        w特別管理加算の有無_FK_事業所 = ""
                        w特別管理加算の有無_区分 = conデフォルト_区分
                    End If
                End If
            End If
            ' The category comes from whichever radio is on. If neither is on, the previously
            ' designated category is kept.
            If .chk特別管理加算.Checked Then
                '緊急時訪問加算の時間帯別自動計算は必要ないが、補助簿との関連において
                'これの時間帯別サービス提供状況別「中」の記載と連動して「特別管理加算」が付いてくる
                'ので、デフォルト設定機能と手順を統一してつけている
                If .rdo特別管理加算Ⅰ.Checked Then
                    w特別管理加算の有無_区分 = "2.Ⅰ"
                ElseIf .rdo特別管理加算Ⅱ.Checked Then
                    w特別管理加算の有無_区分 = "3.Ⅱ"
                End If
            End If

            ' Night and early-morning eligibility needs the emergency add-on and a start time
            ' before 08:00 or from 18:00. The test compares strings, so it orders correctly only
            ' for zero-padded text such as "07:30" against "08:00". When not eligible, the box is
            ' disabled and the flag stays "1.非該当".
            If IsDate(.time開始時間.Text) Then
                w開始時間 = 画面_text開始時間.Text
                w緊急時夜朝加算_条件 = False
                If .chk緊急時訪問加算.Checked Then
                    If "08:00" > w開始時間 OrElse "18:00" <= w開始時間 Then
                        w緊急時夜朝加算_条件 = True
                    End If
                End If
                If w緊急時夜朝加算_条件 Then
                    .chk緊急時訪問_夜朝加算.Enabled = True
                    If .chk緊急時訪問_夜朝加算.Checked Then
                        w緊急時訪問_夜朝加算 = "2.該当"
                    End If
                Else
                    .chk緊急時訪問_夜朝加算.Enabled = False
                End If
            End If

            If IsDate(.time終了時間.Text) Then
                w終了時間 = 画面_text終了時間.Text
            End If

            ' The first radio option leaves both two-person flags at "1.非該当". The under-30 option
            ' sets both flags to applicable, while 30 or more sets only the two-person flag.
            If .radio複数名訪問_30分未満.Checked Then
                w二人訪問 = "2.該当"
                w二人訪問_30分未満 = "2.該当"
            ElseIf .radio複数名訪問_30分以上.Checked Then
                w二人訪問 = "2.該当"
                w二人訪問_30分未満 = "1.非該当"
            Else
                '「非該当」
            End If
            If .chk1時間30分以上.Checked Then
                w時間延長 = "2.該当"
            End If

            If .chk初回加算.Checked Then
                w初回加算 = "2.あり"
            End If

            Dim wSd As c月間スケジュール63_予防訪問看護
            wSd = Me.mData.スケジュールデータ
            ' With discharge guidance off, a round box is unticked only when that round belongs to
            ' this office; rounds held by other offices keep their state.
            If .chk退院時共同指導加算.Checked = False AndAlso _
                wSd.FK_事業所 = wSd.指定済み_退院時共同指導加算_FK_事業所_1回目 Then
                .chk退院時共同指導加算_1回目.Checked = False
            End If
            If .chk退院時共同指導加算.Checked = False AndAlso _
                wSd.FK_事業所 = wSd.指定済み_退院時共同指導加算_FK_事業所_2回目 Then
                .chk退院時共同指導加算_2回目.Checked = False
            End If

            If .chkリハビリ2超.Checked Then
                強制でリハビリ2超の有無 = "2.該当"
            End If

        End With

        ' The collected values are written back. The designated fields are written as well, so
        ' reconciliation decisions persist into the next sync.
        With wSchedule
            .資格者区分 = w資格者区分
            .有無_二人訪問 = w二人訪問
            .有無_二人訪問_30分未満 = w二人訪問_30分未満
            .有無_時間延長 = w時間延長

            .有無_緊急時訪問看護 = w緊急時訪問看護加算
            .特別管理加算区分 = w特別管理加算の有無_区分
            .有無_緊急時夜朝加算 = w緊急時訪問_夜朝加算

            .有無_初回加算 = w初回加算
            .有無_強制でリハビリ2超 = 強制でリハビリ2超の有無

            .指定済み_緊急時訪問加算_FK_事業所 = w緊急時訪問看護加算_FK_事業所
            .指定済み_特別管理加算_FK_事業所 = w特別管理加算の有無_FK_事業所
            .指定済み_特別管理加算_区分 = w特別管理加算の有無_区分

            '-----------------------------------
            '** 退院時共同指導加算
            '-----------------------------------
            If "" <> .FK_事業所 Then
                If Me.クライアントForm.chk退院時共同指導加算_1回目.Checked Then
                    If "" <> .指定済み_退院時共同指導加算_FK_事業所_1回目 AndAlso _
                       (.intサービス種類 <> .指定済み_退院時共同指導加算_サービス種類_1回目 OrElse _
                        .FK_事業所 <> .指定済み_退院時共同指導加算_FK_事業所_1回目) Then
                    Else
                        .指定済み_退院時共同指導加算_サービス種類_1回目 = wSchedule.intサービス種類
                        .指定済み_退院時共同指導加算_FK_事業所_1回目 = .FK_事業所
                        .摘要_指導加算_指導日_1回目 = Me.クライアントForm.date退院時共同指導加算1回目_指導日._My日付
                    End If
                Else
                    If "" <> .指定済み_退院時共同指導加算_FK_事業所_1回目 AndAlso _
                          (.intサービス種類 <> .指定済み_退院時共同指導加算_サービス種類_1回目 OrElse _
                           .FK_事業所 <> .指定済み_退院時共同指導加算_FK_事業所_1回目) Then
                    Else
                        .指定済み_退院時共同指導加算_サービス種類_1回目 = 0
                        .指定済み_退院時共同指導加算_FK_事業所_1回目 = ""
                        .摘要_指導加算_指導日_1回目 = Nothing
                    End If
                End If
                If Me.クライアントForm.chk退院時共同指導加算_2回目.Checked Then
                    If "" <> .指定済み_退院時共同指導加算_FK_事業所_2回目 AndAlso _
                       (.intサービス種類 <> .指定済み_退院時共同指導加算_サービス種類_2回目 OrElse _
                        .FK_事業所 <> .指定済み_退院時共同指導加算_FK_事業所_2回目) Then
                    Else
                        .指定済み_退院時共同指導加算_サービス種類_2回目 = wSchedule.intサービス種類
                        .指定済み_退院時共同指導加算_FK_事業所_2回目 = .FK_事業所
                        .摘要_指導加算_指導日_2回目 = Me.クライアントForm.date退院時共同指導加算2回目_指導日._My日付
                    End If
                Else
                    If "" <> .指定済み_退院時共同指導加算_FK_事業所_2回目 AndAlso _
                          (.intサービス種類 <> .指定済み_退院時共同指導加算_サービス種類_2回目 OrElse _
                           .FK_事業所 <> .指定済み_退院時共同指導加算_FK_事業所_2回目) Then
                    Else
                        .指定済み_退院時共同指導加算_サービス種類_2回目 = 0
                        .指定済み_退院時共同指導加算_FK_事業所_2回目 = ""
                        .摘要_指導加算_指導日_2回目 = Nothing
                    End If
                End If
            End If
            ' The tooltip is rebuilt after the designations change so it shows the new owners.
            Me.s_set退院時共同指導加算_ツールチップ()
            '2015/03/12　退院時共同指導加算、ツールチップの設定 (E) ***
        End With
        With Me.mData
            ' The service code is cleared, because wService is still the empty string here, before
            ' the schedule is rebuilt.
            .スケジュールデータ.サービスコード = wService
        End With

        Dim errMsg As String = ""
        If errMsg = "" Then
            With Me.mData
                ' The rebuild replaces the schedule object in mData with the newly calculated one.
                .スケジュールデータ = Me.クライアントForm_スケジュール再作成と単位数計算()
            End With

            wスケジュール13 = Me.mData.スケジュールデータ
            If Not "" = wスケジュール13.FK_事業所 Then
                ' Only for the company's own providing office: when a ticked round is held by this
                ' office and service type, a missing guidance date shows an error. That error
                ' blanks the unit count and disables OK.
                If mCashManager.mJisyaJoho.Is自社_サービス提供事業所(wスケジュール13.intサービス種類, wスケジュール13.FK_事業所) Then

                    '-----------------------------------------
                    '** 退院時共同指導加算
                    '-----------------------------------------
                    If Me.クライアントForm.chk退院時共同指導加算.Checked Then
                        If (Me.クライアントForm.chk退院時共同指導加算_1回目.Checked AndAlso _
                           (wSchedule.指定済み_退院時共同指導加算_サービス種類_1回目 = wスケジュール13.intサービス種類 AndAlso _
                            wSchedule.指定済み_退院時共同指導加算_FK_事業所_1回目 = wスケジュール13.FK_事業所)) Then
                            If mAdo.isNullDate(wスケジュール13.摘要_指導加算_指導日_1回目) Then
                                Me.s_setエラーステータス("退院時共同指導加算(１回目)の指導実施年月日を指定してください。")
                            Else

                            End If
                        End If
                        If (Me.クライアントForm.chk退院時共同指導加算_2回目.Checked AndAlso _
                           (wSchedule.指定済み_退院時共同指導加算_サービス種類_2回目 = wスケジュール13.intサービス種類 AndAlso _
                            wSchedule.指定済み_退院時共同指導加算_FK_事業所_2回目 = wスケジュール13.FK_事業所)) Then
                            If mAdo.isNullDate(wスケジュール13.摘要_指導加算_指導日_2回目) Then
                                Me.s_setエラーステータス("退院時共同指導加算(２回目)の指導実施年月日を指定してください。")
                            Else

                            End If
                        End If
                    End If


                End If
            End If
        Else
            Me.mData.スケジュールデータ.ErrMsg = errMsg
            With Me.クライアントForm
                Me.s_setエラーステータス(errMsg)
            End With
        End If


        ' The flag is lowered again so that the next user change can start a sync.
        Me.mIsScreen2Dataの処理中 = False

        Return True
    End Function
    ''' <summary>
    ''' Shows the message, clears the units and the title, repaints the title and disables OK.
    ''' </summary>
    Private Sub s_setエラーステータス(ByVal iMsg As String)
        With Me.クライアントForm
            .lblMsg.Text = iMsg
            .lbl単位数.Text = ""
            Me.タイトル_サービスコードと名称 = ""
            .picタイトル.Refresh()
            .btnOK.Enabled = False
        End With
    End Sub
#End Region
#Region "コントロールあり処理"

    '*****************************************************************
    '** 画面変更イベント
    '*****************************************************************
    Private Sub クライアントForm_Value_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim is同一時間帯に他のサービスが存在する As Boolean
        Dim wSchedule As c月間スケジュール63_予防訪問看護
        Dim w緊急時_事業所ID As String
        Dim w特別管理加算_事業所ID As String
        Dim jj_緊急時 As cCashJigyosyo
        Dim jj_特別管理 As cCashJigyosyo
        Dim wControl As Control
        Dim wRdo特別管理加算 As RadioButton
        Dim w退院時指導 As Control
        Dim w初回 As Control
        Dim w資格者区分 As String
        Dim wflg As Boolean

        If Not Me.mIsScreen2Dataの処理中 Then

            ' The source markers are cleared first, so that only the control that raised this
            ' event is recorded.
            Me.mCtl_chk緊急時加算 = Nothing
            Me.mCtl_chk特別管理加算 = Nothing
            Me.mCtl_chk退院時共同 = Nothing


            ' Computed once per event and shared by the emergency check and the special-management
            ' check.
            is同一時間帯に他のサービスが存在する = _
                  c吹き出し_月間_13_訪問看護.f_Is同一時間帯以外のスケジュールあり(Me.データ_週間or月間, Me.mData.スケジュールデータ, Me.請求_利用者情報().DB週間プラン_リスト, Me.請求_利用者情報()._p予定または実績_月間DBデータ_リスト, _
                                                                  Me.画面_dateカレンダー._My選択日リスト)

            With Me.クライアントForm
                If TypeOf sender Is CheckBox Then

                    wControl = CType(sender, CheckBox)
                    wSchedule = Me.mData.スケジュールデータ

                    ' When other schedules exist outside this slot, ticking the box is refused if
                    ' the month already designates another office, and that office is named in the
                    ' message. Unticking raises CheckedChanged again with the flag still False.
                    ' The nested call therefore runs the normal untick path, including the sync,
                    ' before this Return.
                    If wControl.Equals(Me.クライアントForm.chk緊急時訪問加算) AndAlso (Me.クライアントForm.chk緊急時訪問加算.Checked) Then
                        If is同一時間帯に他のサービスが存在する Then
                            w緊急時_事業所ID = Me.請求_利用者情報()._p予定または実績_月単位情報DBデータ._p緊急時訪問看護加算_FK_事業所(wSchedule.intサービス種類)
                            If "" = w緊急時_事業所ID OrElse w緊急時_事業所ID = wSchedule.FK_事業所 Then
                            Else
                                jj_緊急時 = mCashManager.Get_サービス事業所情報_PK_Key(w緊急時_事業所ID)
                                MsgBox("緊急時訪問加算は、同一月内で１ヵ所しか指定できません。" & vbCr & _
                                       "(指定済み事業所【" & jj_緊急時.GetKobetuMeisyo(fc.ToInt(wSchedule.サービス種類, False)) & "】)")
                                Me.クライアントForm.chk緊急時訪問加算.Checked = False
                                Return
                            End If
                        Else
                            '同一時間帯以外にもう一つのサービスが存在しない ==> 初めて選択するサービスのいずれか
                            wSchedule.指定済み_緊急時訪問加算_FK_事業所 = wSchedule.FK_事業所
                        End If
                        ' A tick against an office setting that does not start with "2" is
                        ' allowed, but the user is warned when an office is chosen.
                        If "2" <> Mid(Me.m緊急時訪問看護加算_デフォルト値, 1, 1) Then
                            If "" <> Me.mData.スケジュールデータ.FK_事業所 Then
                                Me.ShowMsg("事業所情報の「緊急時訪問看護加算(" & Me.m緊急時訪問看護加算_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                            End If
                        End If
                    End If
                    If wControl.Equals(Me.クライアントForm.chk緊急時訪問加算) Then
                        Me.mCtl_chk緊急時加算 = wControl
                    End If

                    wSchedule = Me.mData.スケジュールデータ
                    With wSchedule
                        ' First-visit and discharge guidance cannot both be claimed in the same
                        ' month, so ticking guidance while first-visit is on is undone.
                        If wControl.Equals(Me.クライアントForm.chk退院時共同指導加算) AndAlso (Me.クライアントForm.chk退院時共同指導加算.Checked) Then
                            If Me.クライアントForm.chk初回加算.Checked Then
                                MsgBox("初回加算と、退院時共同指導加算は、同一月内に両方は算定できません。")
                                Me.クライアントForm.chk退院時共同指導加算.Checked = False
                                Return
                            End If
                        End If
                        If wControl.Equals(Me.クライアントForm.chk退院時共同指導加算) Then
                            Me.mCtl_chk退院時共同 = wControl
                        End If
                    End With

                    With wSchedule
                        ' Ticking first-visit while guidance is on is refused when no office is
                        ' set or when this office holds either guidance round. When another office
                        ' holds the rounds, guidance is unticked instead.
                        If wControl.Equals(Me.クライアントForm.chk初回加算) AndAlso (Me.クライアントForm.chk初回加算.Checked) Then
                            If Me.クライアントForm.chk退院時共同指導加算.Checked Then
                                Dim t_1 As String = wSchedule.指定済み_退院時共同指導加算_FK_事業所_1回目
                                Dim t_2 As String = wSchedule.指定済み_退院時共同指導加算_FK_事業所_2回目

                                If "" = .FK_事業所 OrElse _
                                    t_1 = .FK_事業所 OrElse _
                                    t_2 = .FK_事業所 Then
                                    MsgBox("初回加算と、退院時共同指導加算は、同一月内に両方は算定できません。")
                                    Me.クライアントForm.chk初回加算.Checked = False
                                    Return
                                Else
                                    Me.クライアントForm.chk退院時共同指導加算.Checked = False
                                End If
                            End If
                        End If
                    End With

                    wSchedule = Me.mData.スケジュールデータ
                    ' This block runs for any checkbox event, not only for the special-management
                    ' box. A tick conflicting with another designated office is undone with a
                    ' message. Otherwise both radios are enabled, and the saved category is
                    ' restored when this office already holds the designation.
                    If Me.クライアントForm.chk特別管理加算.Checked Then
                        If is同一時間帯に他のサービスが存在する Then
                            w特別管理加算_事業所ID = Me.請求_利用者情報()._p予定または実績_月単位情報DBデータ._p特別管理加算_FK_事業所(wSchedule.intサービス種類)
                            If "" = w特別管理加算_事業所ID OrElse w特別管理加算_事業所ID = wSchedule.FK_事業所 Then
                            Else
                                jj_特別管理 = mCashManager.Get_サービス事業所情報_PK_Key(w特別管理加算_事業所ID)
                                MsgBox("特別管理加算は、同一月内で１ヵ所しか指定できません。" & vbCr & _
                                       "(指定済み事業所【" & jj_特別管理.GetKobetuMeisyo(fc.ToInt(wSchedule.サービス種類, False)) & "】)")
                                Me.クライアントForm.chk特別管理加算.Checked = False
                                Return
                            End If
                            Me.クライアントForm.rdo特別管理加算Ⅰ.Enabled = True
                            Me.クライアントForm.rdo特別管理加算Ⅱ.Enabled = True
                            If "" <> wSchedule.指定済み_特別管理加算_FK_事業所 AndAlso _
                                wSchedule.指定済み_特別管理加算_FK_事業所 = wSchedule.FK_事業所 Then
                                If 2 = fc.ToInt(Me.m特別管理加算区分_設定済み値, False) Then
                                    Me.クライアントForm.rdo特別管理加算Ⅰ.Checked = True
                                ElseIf 3 = fc.ToInt(Me.m特別管理加算区分_設定済み値, False) Then
                                    Me.クライアントForm.rdo特別管理加算Ⅱ.Checked = True
                                End If
                            End If

                        Else
                            '同一時間帯以外にもう一つのサービスが存在しない ==> 初めて選択するサービスのいずれか
                            wSchedule.指定済み_特別管理加算_FK_事業所 = wSchedule.FK_事業所
                            Me.クライアントForm.rdo特別管理加算Ⅰ.Enabled = True
                            Me.クライアントForm.rdo特別管理加算Ⅱ.Enabled = True
                        End If

                        If "2" <> Mid(Me.m特別管理体制_デフォルト値, 1, 1) Then
                            If "" <> Me.mData.スケジュールデータ.FK_事業所 Then
                                Me.ShowMsg("事業所情報の「特別管理体制(" & Me.m特別管理体制_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                            End If
                        End If

                    Else
                        ' When special management is off, both radios are cleared and disabled.
                        Me.クライアントForm.rdo特別管理加算Ⅰ.Checked = False
                        Me.クライアントForm.rdo特別管理加算Ⅰ.Enabled = False
                        Me.クライアントForm.rdo特別管理加算Ⅱ.Checked = False
                        Me.クライアントForm.rdo特別管理加算Ⅱ.Enabled = False
                    End If

                    If wControl.Equals(Me.クライアントForm.chk特別管理加算) Then
                        Me.mCtl_chk特別管理加算 = wControl
                    End If
                End If

                ' A radio change counts as a special-management change, so the sync also
                ' reconciles the designated office and category.
                If TypeOf sender Is RadioButton Then
                    If CType(sender, RadioButton).Equals(.rdo特別管理加算Ⅰ) OrElse _
                        CType(sender, RadioButton).Equals(.rdo特別管理加算Ⅱ) Then
                        Me.mCtl_chk特別管理加算 = CType(sender, RadioButton)
                    End If
                End If
                ' Only qualification category 2 allows rehabilitation-over-two. For any other
                ' category the box is disabled and cleared with the flag raised, so no nested sync
                ' runs.
                If sender.Equals(.cmb資格者区分) Then
                    If .cmb資格者区分.SelectedItem IsNot Nothing Then
                        w資格者区分 = .cmb資格者区分.SelectedItem
                        If 2 = fc.ToInt(w資格者区分, False) Then
                            .chkリハビリ2超.Enabled = True
                        Else
                            wflg = Me.mIsScreen2Dataの処理中
                            Me.mIsScreen2Dataの処理中 = True
                            .chkリハビリ2超.Enabled = False
                            .chkリハビリ2超.Checked = False
                            Me.mIsScreen2Dataの処理中 = wflg
                        End If
                    End If
                End If
            End With

            ' One sync follows every real change. The markers are cleared afterwards, so that
            ' syncs started by time or calendar changes do not reconcile designations.
            Me.InvokeScreen2Data()

            Me.mCtl_chk緊急時加算 = Nothing
            Me.mCtl_chk特別管理加算 = Nothing
            Me.mCtl_chk退院時共同 = Nothing
        End If

        Me.s_setコントロール有効_無効()
    End Sub
#End Region
#Region "クライアントForm操作"
    '*****************************************************************
    '** クライアントForm操作
    '*****************************************************************
    Private Sub AddHandler_Sub()
        With Me.クライアントForm
            AddHandler .cmb資格者区分.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk緊急時訪問加算.CheckedChanged, AddressOf クライアントForm_Value_Changed

            AddHandler .chk特別管理加算.CheckedChanged, AddressOf クライアントForm_Value_Changed

            AddHandler .rdo特別管理加算Ⅰ.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .rdo特別管理加算Ⅱ.CheckedChanged, AddressOf クライアントForm_Value_Changed

            AddHandler .chk緊急時訪問_夜朝加算.CheckedChanged, AddressOf クライアントForm_Value_Changed

            AddHandler .radio複数名訪問_なし.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .radio複数名訪問_30分未満.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .radio複数名訪問_30分以上.CheckedChanged, AddressOf クライアントForm_Value_Changed

            AddHandler .chk1時間30分以上.CheckedChanged, AddressOf クライアントForm_Value_Changed

            AddHandler .chk初回加算.CheckedChanged, AddressOf クライアントForm_Value_Changed

            AddHandler .chk退院時共同指導加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk退院時共同指導加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk退院時共同指導加算_1回目.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk退院時共同指導加算_2回目.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .date退院時共同指導加算1回目_指導日._MyTextChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .date退院時共同指導加算2回目_指導日._MyTextChanged, AddressOf クライアントForm_Value_Changed
            ' Hovering over the guidance checkbox gives it focus.
            AddHandler .chk退院時共同指導加算.MouseMove, AddressOf chk退院時共同指導加算_MouseMove

            AddHandler .chkリハビリ2超.CheckedChanged, AddressOf クライアントForm_Value_Changed
        End With
    End Sub
    ''' <summary>
    ''' Time edits are handled by the base class first. A sync follows only when no programmatic
    ''' update is in progress.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)

        If Me.mIsScreen2Dataの処理中 = False Then
            Me.InvokeScreen2Data()
        End If
    End Sub
    ''' <summary>
    ''' A calendar click updates the base-class day list first, and then the data is synced the same
    ''' way as a time edit.
    ''' </summary>
    Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If Me.mIsScreen2Dataの処理中 = False Then
            Me.InvokeScreen2Data()
        End If
    End Sub
#End Region

    '*****************************************************************
    '** 退院時共同指導加算関係
    '*****************************************************************
    Private Sub s_set退院時共同指導加算_デフォルト値()
        Dim wSchedule As c月間スケジュール63_予防訪問看護 = Me.mData.スケジュールデータ
        Dim bln再作成時処理 As Boolean
        With Me.クライアントForm
            If Me.データ_週間or月間 <> en.吹き出し_週間or月間.週間 Then

                bln再作成時処理 = Me.mIsScreen2Dataの処理中
                Me.mIsScreen2Dataの処理中 = True

                If .chk退院時共同指導加算_1回目.Enabled Then
                    If (0 < wSchedule.指定済み_退院時共同指導加算_サービス種類_1回目) AndAlso _
                        ("" <> wSchedule.指定済み_退院時共同指導加算_FK_事業所_1回目) Then
                        wSchedule.指定済み_退院時共同指導加算_FK_事業所_1回目 = wSchedule.FK_事業所
                        .chk退院時共同指導加算_1回目.Checked = True
                        .date退院時共同指導加算1回目_指導日._My日付 = wSchedule.摘要_指導加算_指導日_1回目
                    Else

                    End If
                End If
                If .chk退院時共同指導加算_2回目.Enabled Then
                    If (0 < wSchedule.指定済み_退院時共同指導加算_サービス種類_2回目) AndAlso _
                        ("" <> wSchedule.指定済み_退院時共同指導加算_FK_事業所_2回目) Then
                        wSchedule.指定済み_退院時共同指導加算_FK_事業所_2回目 = wSchedule.FK_事業所
                        .chk退院時共同指導加算_2回目.Checked = True
                        .date退院時共同指導加算2回目_指導日._My日付 = wSchedule.摘要_指導加算_指導日_2回目
                    Else
                    End If
                End If
                If .chk初回加算.Checked = False Then
                    If (.chk退院時共同指導加算_1回目.Checked OrElse .chk退院時共同指導加算_2回目.Checked) Then
                        .chk退院時共同指導加算.Checked = True
                    End If
                End If
                Me.mIsScreen2Dataの処理中 = bln再作成時処理
            End If
        End With
        Call Me.s_set退院時共同指導加算_ツールチップ()
    End Sub
    ''' <summary>
    ''' Builds a two-line tooltip listing the owner of each guidance round. An owner is marked
    ''' own-company when it equals the company's office for that service type. Each line has the
    ''' form "《１回目》●自社● name 【type】", or reads "- 指定なし -" when no office is assigned.
    ''' </summary>
    Private Sub s_set退院時共同指導加算_ツールチップ()
        Dim wSchedule As c月間スケジュール63_予防訪問看護 = Me.mData.スケジュールデータ
        Dim w_サービス種類 As Integer
        Dim w_事業所ID As String
        With Me.クライアントForm


            Dim str_1回目 As String = ""
            Dim str_2回目 As String = ""
            w_サービス種類 = wSchedule.指定済み_退院時共同指導加算_サービス種類_1回目
            w_事業所ID = wSchedule.指定済み_退院時共同指導加算_FK_事業所_1回目
            str_1回目 = str_1回目 & "《１回目》"
            If "" = w_事業所ID Then
                str_1回目 = str_1回目 & "- 指定なし -"
            Else
                str_1回目 = str_1回目 & IIf(mCashManager.認証適用後のサービス種類別自社FK_事業所List(w_サービス種類) = w_事業所ID, "●自社●", "○他社○")
                str_1回目 = str_1回目 & " " & mCashManager.Get_サービス事業所情報_PK_Key(w_事業所ID).GetKobetuMeisyo(w_サービス種類)
                str_1回目 = str_1回目 & " 【" & c請求_基本.Getサービス種類名称(w_サービス種類, en.Getサービス種類名称_オプション.番号つき) & "】"
            End If

            str_1回目 = str_1回目 & vbCrLf
            w_サービス種類 = wSchedule.指定済み_退院時共同指導加算_サービス種類_2回目
            w_事業所ID = wSchedule.指定済み_退院時共同指導加算_FK_事業所_2回目
            str_2回目 = str_2回目 & "《２回目》"
            If "" = w_事業所ID Then
                str_2回目 = str_2回目 & "- 指定なし -"
            Else
                str_2回目 = str_2回目 & IIf(mCashManager.認証適用後のサービス種類別自社FK_事業所List(w_サービス種類) = w_事業所ID, "●自社●", "○他社○")
                str_2回目 = str_2回目 & " " & mCashManager.Get_サービス事業所情報_PK_Key(w_事業所ID).GetKobetuMeisyo(w_サービス種類)
                str_2回目 = str_2回目 & " 【" & c請求_基本.Getサービス種類名称(w_サービス種類, en.Getサービス種類名称_オプション.番号つき) & "】"
            End If

            .ToolTip1.SetToolTip(.chk退院時共同指導加算, str_1回目 & str_2回目)
        End With
    End Sub
    ''' <summary>
    ''' The special-management radios follow the checkbox. A guidance round is usable when the month
    ''' has no office for it, or when it belongs to this service type and office. The parent
    ''' guidance box is enabled only in monthly mode, and each date box needs the parent, its round
    ''' and ownership.
    ''' </summary>
    Private Sub s_setコントロール有効_無効()
        Dim w1回目Ok As Boolean
        Dim w2回目Ok As Boolean
        Dim wSchedule As c月間スケジュール63_予防訪問看護
        With Me.クライアントForm
            .rdo特別管理加算Ⅰ.Enabled = .chk特別管理加算.Checked
            .rdo特別管理加算Ⅱ.Enabled = .chk特別管理加算.Checked
            wSchedule = Me.mData.スケジュールデータ

            w1回目Ok = False
            w2回目Ok = False
            If ("" = Me.請求_利用者情報()._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_FK_事業所_1回目) OrElse _
               (wSchedule.intサービス種類 = Me.請求_利用者情報()._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_サービス種類_1回目 AndAlso _
                wSchedule.FK_事業所 = Me.請求_利用者情報()._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_FK_事業所_1回目) Then
                w1回目Ok = True
            End If
            If ("" = Me.請求_利用者情報()._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_FK_事業所_2回目) OrElse _
               (wSchedule.intサービス種類 = Me.請求_利用者情報()._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_サービス種類_2回目 AndAlso _
                wSchedule.FK_事業所 = Me.請求_利用者情報()._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_FK_事業所_2回目) Then
                w2回目Ok = True
            End If
            .chk退院時共同指導加算.Enabled = (Me.データ_週間or月間 = en.吹き出し_週間or月間.月間)
            .Label16.Enabled = (Me.データ_週間or月間 = en.吹き出し_週間or月間.月間)
            .date退院時共同指導加算1回目_指導日.Parent.Enabled = (Me.データ_週間or月間 = en.吹き出し_週間or月間.月間)
            .chk退院時共同指導加算_1回目.Enabled = (.chk退院時共同指導加算.Checked AndAlso w1回目Ok)
            .chk退院時共同指導加算_2回目.Enabled = (.chk退院時共同指導加算.Checked AndAlso w2回目Ok)
            .date退院時共同指導加算1回目_指導日.Enabled = (.chk退院時共同指導加算.Checked AndAlso .chk退院時共同指導加算_1回目.Checked AndAlso w1回目Ok)
            .date退院時共同指導加算2回目_指導日.Enabled = (.chk退院時共同指導加算.Checked AndAlso .chk退院時共同指導加算_2回目.Checked AndAlso w2回目Ok)
        End With
    End Sub
    ''' <summary>
    ''' Moves focus to the hovered checkbox.
    ''' </summary>
    Private Sub chk退院時共同指導加算_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        CType(sender, Control).Focus()
    End Sub
    ''' <summary>
    ''' Applies month-level nursing add-ons from the first monthly record of the same service type
    ''' and selected office, excluding medical records. Nothing changes when no record matches. The
    ''' controls are set with the flag raised, so no sync runs until the caller's flow continues.
    ''' </summary>
    Private Sub s_set看護系加算のデフォルト設定()
        Dim w週単位情報 As c請求_月単位情報
        Dim w週単位のデータリスト As List(Of c月間DB_データ)

        Dim w週単位情報_スケジュール As c月間DB_データ = Nothing
        Dim w加算フラグ As Boolean
        Dim w資格者区分 As String
        Dim w特別管理加算区分_XX As String
        Dim w緊急時事業所ID_XX As String
        Dim w特別管理加算事業所ID_XX As String
        Dim w_str As String
        Dim wSchedule_13 As c月間スケジュール13_訪問看護

        w週単位情報 = Me.請求_利用者情報()._p予定または実績_月単位情報DBデータ
        w週単位のデータリスト = Me.請求_利用者情報()._p予定または実績_月間DBデータ_リスト
        wSchedule_13 = Me.mData.スケジュールデータ

        For Each wTP In w週単位のデータリスト
            If Me.mData.スケジュールデータ.intサービス種類 = wTP.Intサービス種類 AndAlso _
               Not wTP.Is医療訪問看護スケジュール AndAlso _
               Me.m選択済み_FK_事業所 = wTP.FK_サービス事業所 Then
                w週単位情報_スケジュール = wTP
                Exit For
            End If
        Next
        If w週単位情報_スケジュール IsNot Nothing Then
            w加算フラグ = Me.mIsScreen2Dataの処理中
            Me.mIsScreen2Dataの処理中 = True
            ' Guidance is ticked only when first-visit is off and the month info says guidance is
            ' being claimed. The rounds and dates come straight from the month info.
            Me.クライアントForm.chk退院時共同指導加算.Checked = (Not Me.クライアントForm.chk初回加算.Checked AndAlso w週単位情報._pIs退院時共同指導加算を算定中)
            Me.クライアントForm.chk退院時共同指導加算_1回目.Checked = ("" <> w週単位情報._p退院時共同指導加算_FK_事業所_1回目)
            Me.クライアントForm.date退院時共同指導加算1回目_指導日._My日付 = w週単位情報.対象_XX_退院時共同指導加算_摘要_指導日_1回目

            Me.クライアントForm.chk退院時共同指導加算_2回目.Checked = ("" <> w週単位情報._p退院時共同指導加算_FK_事業所_2回目)
            Me.クライアントForm.date退院時共同指導加算2回目_指導日._My日付 = w週単位情報.対象_XX_退院時共同指導加算_摘要_指導日_2回目

            '「特別管理加算」と「緊急時」
            '介護保険は保険証の「中」の時間帯を取得するので、これで区分、事業所共に設定される

            Me.クライアントForm.chk特別管理加算.Checked = ("" <> w週単位情報.対象_63_特別管理 AndAlso 0 < InStr(w週単位情報.対象_63_特別管理, w週単位情報_スケジュール.FK_サービス事業所))

            ' Category 2 selects radio Ⅰ and category 3 selects radio Ⅱ. When the box is ticked,
            ' this record's office and category become the designation.
            Me.クライアントForm.rdo特別管理加算Ⅰ.Checked = (2 = fc.ToInt(w週単位情報.対象_63_特別管理加算区分, False))
            Me.クライアントForm.rdo特別管理加算Ⅱ.Checked = (3 = fc.ToInt(w週単位情報.対象_63_特別管理加算区分, False))
            If Me.クライアントForm.chk特別管理加算.Checked Then
                wSchedule_13.指定済み_特別管理加算_FK_事業所 = w週単位情報_スケジュール.FK_サービス事業所
                wSchedule_13.指定済み_特別管理加算_区分 = w週単位情報.対象_63_特別管理加算区分

            End If

            ' Ticked when the month's emergency text contains this office's key as a substring,
            ' and this office then becomes the designated one.
            Me.クライアントForm.chk緊急時訪問加算.Checked = (("" <> w週単位情報.対象_63_緊急時訪問) AndAlso _
                                                             (0 < InStr(w週単位情報.対象_63_緊急時訪問, w週単位情報_スケジュール.FK_サービス事業所)))
            If Me.クライアントForm.chk緊急時訪問加算.Checked Then wSchedule_13.指定済み_緊急時訪問加算_FK_事業所 = w週単位情報_スケジュール.FK_サービス事業所

            ' The combo is cleared first, and an empty category leaves it with no selection.
            ' Otherwise the ToInt values 0, 1 and 2 map to indices 1, 2 and 3, so for example a
            ' category converting to 1 selects index 2.
            Me.クライアントForm.cmb資格者区分.SelectedIndex = -1
            If "" = w週単位情報_スケジュール.対象_13_資格者区分 Then
            ElseIf 0 = fc.ToInt(w週単位情報_スケジュール.対象_13_資格者区分, False) Then
                Me.クライアントForm.cmb資格者区分.SelectedIndex = 1
            ElseIf 1 = fc.ToInt(w週単位情報_スケジュール.対象_13_資格者区分, False) Then
                Me.クライアントForm.cmb資格者区分.SelectedIndex = 2
            ElseIf 2 = fc.ToInt(w週単位情報_スケジュール.対象_13_資格者区分, False) Then
                Me.クライアントForm.cmb資格者区分.SelectedIndex = 3
            End If
            Me.mIsScreen2Dataの処理中 = w加算フラグ
        End If

    End Sub
    ''' <summary>
    ''' Chooses a source for the first-visit default. Weekly mode prefers the matching weekly plan
    ''' and falls back to the monthly record, while monthly mode uses only the monthly record.
    ''' Unlike the nursing default helper, this monthly match does not exclude medical records.
    ''' </summary>
    Private Sub s_set初回加算_デフォルト値()
        Dim w週単位情報 As c請求_月単位情報
        Dim w週単位のデータリスト As List(Of c月間DB_データ)
        Dim w週単位のスケジュール As c月間スケジュール13_訪問看護

        Dim w週単位情報_スケジュール As c月間DB_データ = Nothing
        Dim w加算フラグ As Boolean
        Dim w資格者区分 As String
        Dim w特別管理加算区分_XX As String
        Dim w緊急時事業所ID_XX As String
        Dim w特別管理加算事業所ID_XX As String
        Dim w_str As String
        Dim wSchedule_13 As c月間スケジュール13_訪問看護

        w週単位情報 = Me.請求_利用者情報()._p予定または実績_月単位情報DBデータ
        w週単位のデータリスト = Me.請求_利用者情報()._p予定または実績_月間DBデータ_リスト
        wSchedule_13 = Me.mData.スケジュールデータ

        For Each wTP In w週単位のデータリスト
            If Me.mData.スケジュールデータ.intサービス種類 = wTP.Intサービス種類 AndAlso _
               Me.m選択済み_FK_事業所 = wTP.FK_サービス事業所 Then
                w週単位情報_スケジュール = wTP
                Exit For
            End If
        Next

        '週間現在DBから加算状態は取り出し
        '前状態を参照して 内容を自動設定
        Dim w週間スケジュール As c週間DB_データ = Nothing
        For Each wTP As c週間DB_データ In Me.請求_利用者情報().DB週間プラン_リスト
            If wTP.Intサービス種類 = Me.mData.スケジュールデータ.intサービス種類 AndAlso _
               Me.m選択済み_FK_事業所 = wTP.FK_サービス事業所 Then
                w週間スケジュール = wTP
                Exit For
            End If
        Next

        With Me.クライアントForm
            If Me.データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                If w週間スケジュール IsNot Nothing Then
                    Me.s_set既存スケジュールから_デフォルトセットする加算(w週間スケジュール)
                Else
                    If w週単位情報_スケジュール IsNot Nothing Then
                        Me.s_set既存スケジュールから_デフォルトセットする加算(w週単位情報_スケジュール)
                    End If
                End If
            Else
                If w週単位情報_スケジュール IsNot Nothing Then
                    Me.s_set既存スケジュールから_デフォルトセットする加算(w週単位情報_スケジュール)
                End If
            End If

        End With
    End Sub
    ''' <summary>
    ''' Sets the first-visit box from a monthly record's flag. Messages from the shared controls are
    ''' suppressed and the flag is raised, so the change causes neither prompts nor a sync; both are
    ''' restored afterwards.
    ''' </summary>
    Private Sub s_set既存スケジュールから_デフォルトセットする加算(ByVal i月間スケジュール As c月間DB_データ)
        Dim w加算フラグ As Boolean
        w加算フラグ = Me.mIsScreen2Dataの処理中
        Me.mIsScreen2Dataの処理中 = True
        Me.s_set共通コントロール_メッセージ抑止フラグ(True)

        With i月間スケジュール
            cVal.ToCheckBox_あり(Me.クライアントForm.chk初回加算, .対象_13_初回加算)
        End With

        Me.s_set共通コントロール_メッセージ抑止フラグ(False)
        Me.mIsScreen2Dataの処理中 = w加算フラグ
    End Sub
    ''' <summary>
    ''' Weekly-plan overload with the same suppression and restore order as the monthly version.
    ''' </summary>
    Private Sub s_set既存スケジュールから_デフォルトセットする加算(ByVal i週間スケジュール As c週間DB_データ)
        Dim w加算フラグ As Boolean
        w加算フラグ = Me.mIsScreen2Dataの処理中
        Me.mIsScreen2Dataの処理中 = True
        Me.s_set共通コントロール_メッセージ抑止フラグ(True)

        With i週間スケジュール
            cVal.ToCheckBox_あり(Me.クライアントForm.chk初回加算, .対象_13_初回加算)
        End With


        Me.s_set共通コントロール_メッセージ抑止フラグ(False)
        Me.mIsScreen2Dataの処理中 = w加算フラグ
    End Sub
End Class
