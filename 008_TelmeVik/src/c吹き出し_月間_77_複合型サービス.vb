''' <summary>
''' Drives a popup editor for one composite-service (type 77) schedule entry, on either a monthly
''' calendar or a weekly plan. The constructor creates the form, registers it in Run, wires every
''' control to two change handlers and wraps the schedule in mData. クライアントForm_Myプログラム開始 then calls
''' 初期表示処理 to load controls from the schedule and month-level billing data. Each later edit flows
''' through クライアントForm_Value_Changed or クライアントForm_RadioButton_Changed into InvokeScreen2Data, which
''' writes the controls back, validates them, and either recalculates units or shows an error and
''' disables OK. The mCtl_ fields mark which add-on checkbox the user just touched, and
''' InvokeScreen2Data claims or releases month-level provider keys only for that marked control.
''' </summary>
Public Class c吹き出し_月間_77_複合型サービス
    Inherits c吹き出し_画面_共通

    ''' <summary>
    ''' Created in the constructor and also placed in Run.クライアントForm; every override and handler
    ''' reads its controls through this field, and クライアントForm_Nothing clears it.
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_77_複合型サービス
    ''' <summary>
    ''' Holds the control list, user billing info, the current monthly schedule object and the week
    ''' and month schedule lists; Createサービス種類別スケジュール replaces its スケジュールデータ each time a schedule is
    ''' built.
    ''' </summary>
    Public mData As c吹き出し_データ_共通

    ''' <summary>
    ''' Care level per day of month, indexed 1 to 31 (index 0 is never filled); read by
    ''' Createサービス種類別スケジュール for the start day, by the dementia Ⅱ check, and passed on when the popup
    ''' closes.
    ''' </summary>
    Private m要介護度リスト(31) As String
    ''' <summary>
    ''' Days shown as pre-selected by 初期表示_共通; sized to 0..31 in the constructor and left all False
    ''' when no day list is passed in.
    ''' </summary>
    Private m提供票日付リスト() As Boolean
    ''' <summary>
    ''' Once set True by setサービス種別コントロール it is never reset, so every later call keeps the
    ''' service-type radios locked even if the schedule's own lock flag changes.
    ''' </summary>
    Private mIsサービス種別固定フラグ As Boolean = False
    ''' <summary>
    ''' Service type as it was when the popup opened; setサービス種別コントロール locks the radios when this was
    ''' 初期加算 or 訪問看護特別指示減算, regardless of what is selected now.
    ''' </summary>
    Private m元のサービス種別 As en.小規模多機能サービス種別
    ''' <summary>
    ''' Provider key chosen in クライアントForm_事業所選択後のデフォルト値を設定; the default-loading routines match month
    ''' and week rows against it.
    ''' </summary>
    Private m選択済み_FK_事業所 As String
    ''' <summary>
    ''' Special-management level read from the schedule when a provider is set; Value_Changed uses
    ''' it to re-check Ⅰ (value 2) or Ⅱ (value 3) when the checkbox is ticked again.
    ''' </summary>
    Private m特別管理加算区分_設定済み値 As String
    ''' <summary>
    ''' Provider-level emergency-visit setting for the billing month; a first character other than
    ''' "2" makes ticking the checkbox show a warning, and a whole value other than 2 unticks it on
    ''' provider selection.
    ''' </summary>
    Private m緊急時訪問看護加算_デフォルト値 As String
    ''' <summary>
    ''' Provider-level special-management setting; below 2 it unticks the checkbox and clears the
    ''' level on provider selection, and a value of 1 makes a manual tick show a warning.
    ''' </summary>
    Private m特別管理体制_デフォルト値 As String
    ''' <summary>
    ''' Provider-level municipal add-on setting; it picks the combo's default index and drives the
    ''' warning when a higher index is chosen.
    ''' </summary>
    Private m市町村独自加算_デフォルト値 As String
    ''' <summary>
    ''' Set only while Value_Changed runs, to the emergency checkbox the user toggled;
    ''' InvokeScreen2Data updates the month-level emergency provider key only when this is not
    ''' Nothing.
    ''' </summary>
    Private mCtl_chk緊急時加算 As System.Windows.Forms.Control
    ''' <summary>
    ''' Set to the special-management checkbox or to its Ⅰ/Ⅱ radios while Value_Changed runs;
    ''' InvokeScreen2Data claims or releases the month-level special-management key only when it is
    ''' not Nothing.
    ''' </summary>
    Private mCtl_chk特別管理加算 As System.Windows.Forms.Control
    ''' <summary>
    ''' Set to the discharge joint-guidance checkbox while Value_Changed runs, and cleared before
    ''' and after each InvokeScreen2Data call like the other markers.
    ''' </summary>
    Private mCtl_chk退院時共同 As System.Windows.Forms.Control
    ''' <summary>
    ''' Set to the terminal-care checkbox while Value_Changed runs and cleared again afterwards,
    ''' like the other markers.
    ''' </summary>
    Private mCtl_chkターミナル As System.Windows.Forms.Control

    ''' <summary>
    ''' Order matters here: the form is created and made the current Run form first, the municipal
    ''' combo is filled before any handler is attached so filling it raises no Value_Changed, and
    ''' only then is the data wrapper built around a new monthly schedule with the same update key.
    ''' </summary>
    Sub New(i介護保険_スケジュール情報 As c介護保険_77複合型サービス, i請求_利用者情報 As c請求_利用者情報, ByVal i提供票_日付リスト() As Boolean)

        ' Restricts the provider list to the service type of the schedule being edited.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = i介護保険_スケジュール情報._intサービス種類
        クライアントForm = New f吹き出し_77_複合型サービス
        ' Keeps the previously current form in Run.SaveクライアントForm before this popup replaces it.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        c登録_事業所画面.Make市町村独自加算Combo(クライアントForm.cmb市町村独自加算, i介護保険_スケジュール情報._intサービス種類)
        AddHandler_Sub()
        Dim w_cntlList As List(Of cItemData) = CreateControlList()
        ' The monthly schedule wraps the incoming schedule info, its update key and the user's
        ' public-expense list; mData then also takes the month-level info and both schedule lists
        ' from the same user info.
        Dim s77_月間スケジュール As New c月間スケジュール77_複合型サービス(True, i介護保険_スケジュール情報.db更新キー, i請求_利用者情報.公費リスト, i介護保険_スケジュール情報)
        mData = New c吹き出し_データ_共通(w_cntlList, i請求_利用者情報, s77_月間スケジュール, Nothing)
        mData.介護保険情報_スケジュールデータ = i介護保険_スケジュール情報
        mData.請求_月単位情報 = i請求_利用者情報._p予定または実績_月単位情報DBデータ
        mData._週間スケジュール_リスト = i請求_利用者情報.DB週間プラン_リスト
        mData._月間スケジュール_リスト = i請求_利用者情報._p予定または実績_月間DBデータ_リスト
        '
        m元のサービス種別 = i介護保険_スケジュール情報._t小規模多機能系_サービス種別
        '
        ReDim m提供票日付リスト(31)
        ' A passed day list locks the calendar and copies the days; without one the calendar stays
        ' usable and every day stays unselected.
        If i提供票_日付リスト Is Nothing = False Then
            クライアントForm.dateカレンダー.Enabled = False
            ' For 初期加算 only the first and last day of the first run of selected days are copied.
            ' Example: days 3 to 6 selected and 7 not: the first loop copies days 1 to 3 and stops
            ' at 3; the second loop stops at 6 because day 7 is False and copies it, so only days
            ' 3 and 6 end up True. If no day is selected the first loop leaves w_day at 32 and the
            ' second loop does not run.
            If i介護保険_スケジュール情報._t小規模多機能系_サービス種別 = en.小規模多機能サービス種別.初期加算 Then
                Dim w_day As Integer = 1
                For w_day = 1 To 31
                    m提供票日付リスト(w_day) = i提供票_日付リスト(w_day)
                    If m提供票日付リスト(w_day) Then
                        Exit For
                    End If
                Next
                For w_day = w_day + 1 To 31
                    ' The 31 = w_day test comes first so the OrElse short-circuit never reads
                    ' index 32 of the incoming list.
                    If 31 = w_day OrElse i提供票_日付リスト(w_day + 1) = False Then
                        m提供票日付リスト(w_day) = i提供票_日付リスト(w_day)
                        Exit For
                    End If
                Next
            Else
                ' For every other service type all 31 days are copied unchanged.
                For w_day As Integer = 1 To 31
                    m提供票日付リスト(w_day) = i提供票_日付リスト(w_day)
                Next
            End If
        End If

        ' Index 0 is skipped, matching the 1-based day lookup used elsewhere.
        For w_day As Integer = 1 To 31
            m要介護度リスト(w_day) = 請求_利用者情報.保険証情報.要介護リスト(w_day)
        Next

    End Sub

    ''' <summary>
    ''' These overrides give the shared base class the concrete controls of this form; most return
    ''' the form control of the same meaning.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_base背景 As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.base背景
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_picタイトル As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.picタイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblサービス種類タイトル As System.Windows.Forms.Label
        Get
            Return クライアントForm.lblサービス種類タイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_dateカレンダー As MyCalendar
        Get
            Return クライアントForm.dateカレンダー
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_text開始時間 As MyTime
        Get
            Return クライアントForm.time開始時間
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_text終了時間 As MyTime
        Get
            Return クライアントForm.time終了時間
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl時間間隔 As Label
        Get
            Return クライアントForm.lblDuration
        End Get
    End Property
    ''' <summary>
    ''' This screen has no start-day panel, so the base receives Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_lbl開始日 As My3Dパネル
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' No end-day panel either; Nothing is returned.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_lbl終了日 As My3Dパネル
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblMsg As System.Windows.Forms.Label
        Get
            Return クライアントForm.lblMsg
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl単位数 As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl単位数
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl事業所名称 As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl事業所名称
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_OK_ボタン As System.Windows.Forms.Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Cancel_ボタン As System.Windows.Forms.Button
        Get
            画面_Cancel_ボタン = クライアントForm.btnCancel
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_削除_ボタン As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn削除
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_ツールチップ As System.Windows.Forms.ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_給付単位_１ヶ月 As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio給付単位_１ヶ月
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_給付単位_日割り As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio給付単位_日割り
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_cmb日割_開始日 As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb日割_開始日
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_cmb日割_終了日 As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb日割_終了日
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl日割_期間 As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl日割り期間
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_減算指定_なし As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio減算_なし
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_減算指定_職員欠員 As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio減算_職員欠員
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_減算指定_定員超過 As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio減算_定員超過
        End Get
    End Property

    ''' <summary>
    ''' The service-provision add-on maps to RadioButton15 (なし) down to RadioButton12 (Ⅲ), the same
    ''' order that s_setスケジュールから_ routines use when loading saved values.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton15
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton14
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton13
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅲ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton12
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_事業所提供地域 As System.Windows.Forms.Panel
        Get
            Return クライアントForm.Panel5
        End Get
    End Property
    ''' <summary>
    ''' The staff-treatment add-on maps to RadioButton11 (なし) down to RadioButton8 (Ⅲ).
    ''' </summary>
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_なし As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton11
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅰ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton10
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅱ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton9
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅲ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton8
        End Get
    End Property


    ''' <summary>
    ''' Casts the current schedule to the type-77 monthly class, so it throws InvalidCastException
    ''' if mData.スケジュールデータ holds any other type.
    ''' </summary>
    Public Overrides ReadOnly Property 週間データ用_曜日 As String
        Get
            週間データ用_曜日 = CType(mData.スケジュールデータ, c月間スケジュール77_複合型サービス).介護保険情報_77複合型サービス.db曜日
        End Get
    End Property
    ''' <summary>
    ''' Writes the given start and end into the current schedule info, sets its care level from the
    ''' day of the start date (a start on the 15th reads m要介護度リスト(15)), then builds a fresh monthly
    ''' schedule around it, stores it in mData and returns it.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, jjV2 As cCashJigyosyo) As c請求_基本
        Dim w_介護保険_現在のスケジュールデータ As c介護保険_77複合型サービス = CType(mData.介護保険情報_スケジュールデータ, c介護保険_77複合型サービス)
        Dim w_要介護度 As String
        With w_介護保険_現在のスケジュールデータ
            .dbサービス開始日時 = サービス開始日時
            .dbサービス終了日時 = サービス終了日時
            w_要介護度 = m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))
            ._pM要介護度 = m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))
            mData.スケジュールデータ = New c月間スケジュール77_複合型サービス(True, .db更新キー, mData.請求_利用者情報.公費リスト, w_介護保険_現在のスケジュールデータ)
        End With
        Return mData.スケジュールデータ

    End Function
    ''' <summary>
    ''' Initialises controls, switches to the weekly layout or shows the calendar, and then loads
    ''' the data; 初期表示処理 must run after the controls exist.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            Call InitContorols()

            If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                Call InitControls_週間()
            Else
                .dateカレンダー.Visible = True
            End If
        End With
        Call 初期表示処理()
    End Sub
    ''' <summary>
    ''' Drops the form reference so the closed form is no longer held here.
    ''' </summary>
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
    ''' Always returns True; input problems are reported by InvokeScreen2Data, which puts the
    ''' message on the form and disables OK instead.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        IsDataOK = True
    End Function
    ''' <summary>
    ''' Runs the base OK handling first, then pushes the edited values to month-level info and the
    ''' other schedules.
    ''' </summary>
    Public Overrides Sub btnOK_Click_Extra()
        MyBase.btnOK_Click_Extra()
        s_do吹き出しClose後のスケジュール情報を反映()
    End Sub

    ''' <summary>
    ''' Copies the edited nursing add-ons into month-level info, then propagates the schedule to the
    ''' other monthly and weekly schedules with the care-level list and a fresh 32-entry array of
    ''' Nothing strings for the per-day reduction argument.
    ''' </summary>
    Private Sub s_do吹き出しClose後のスケジュール情報を反映()
        mData.介護保険情報_スケジュールデータ.s_Set医療系_介護保険情報To月単位情報(mData.請求_月単位情報)
        Dim w_減算なし(31) As String
        mData.介護保険情報_スケジュールデータ.s_do吹き出しClose後に他の月間と週間全スケジュールにも反映(mData.スケジュールデータ, mData._週間スケジュール_リスト, mData._月間スケジュール_リスト, m要介護度リスト,
                                        mData.請求_月単位情報, w_減算なし)
    End Sub
    ''' <summary>
    ''' Asserts a provider was passed, replaces errItems with a new empty list and returns uiOk,
    ''' which nothing in the body changes from True.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean

        fc._Assert(Not iキャッシュ_データ Is Nothing, "プロパティ確認：事業所情報がNothing")
        errItems = New List(Of String)
        Dim uiOk As Boolean = True
        Dim uiMsg As String = ""

        With CType(mData.スケジュールデータ, c月間スケジュール77_複合型サービス)
            With iキャッシュ_データ

            End With
        End With


        事業所情報_プロパティ_確認 = uiOk

    End Function

    ''' <summary>
    ''' Loads the form from the schedule: provider defaults when a provider is set, billing unit,
    ''' service type, dementia, reduction and start-up flags, the nursing add-ons and terminal care.
    ''' It then runs the shared initial display, re-enables control events and calls
    ''' InvokeScreen2Data once so data and unit count match what is shown.
    ''' </summary>
    Public Sub 初期表示処理()
        Dim s77_現在のスケジュールデータ As c介護保険_77複合型サービス
        Dim w_Isターミナル表示 As Boolean
        Dim s77_月間スケジュール As c月間スケジュール77_複合型サービス
        Dim w_事業所 As cCashJigyosyo
        With クライアントForm
            s77_現在のスケジュールデータ = CType(mData.介護保険情報_スケジュールデータ, c介護保険_77複合型サービス)
            s77_月間スケジュール = CType(mData.スケジュールデータ, c月間スケジュール77_複合型サービス)
            ' An empty provider key means none is chosen yet, and the default fields stay unset
            ' until a provider is selected.
            If "" <> s77_月間スケジュール.FK_事業所 Then
                w_事業所 = mCashManager.Get_サービス事業所情報_PK_Key(s77_月間スケジュール.FK_事業所)
                m緊急時訪問看護加算_デフォルト値 = w_事業所.f_Get事象優先_事業所体制_訪問看護_緊急時加算(s77_月間スケジュール.intサービス種類, fc.d日付関係.西暦YM_Int(請求_利用者情報.請求年月_月初))
                m特別管理体制_デフォルト値 = w_事業所.f_Get事象優先_事業所体制_訪問看護_特別管理加算(s77_月間スケジュール.intサービス種類, fc.d日付関係.西暦YM_Int(請求_利用者情報.請求年月_月初))
                m特別管理加算区分_設定済み値 = s77_現在のスケジュールデータ._p13看護系_特別管理加算_区分
                m市町村独自加算_デフォルト値 = w_事業所.f_Get事象優先_事業所体制_地域密着_市町村独自加算(s77_月間スケジュール.intサービス種類, fc.d日付関係.西暦YM_Int(請求_利用者情報.請求年月_月初))
            End If
            ' A day-split initial value only flags the monthly schedule as split; otherwise the
            ' whole-month radio is checked explicitly.
            If s77_現在のスケジュールデータ._pIs吹き出し表示_初期値は日割 Then
                s77_月間スケジュール.Is日割タイプ = True
            Else
                .radio給付単位_１ヶ月.Checked = True
            End If
            cVal.ToRadioButton小規模Or複合型_サービス種別(.radioサービス種別_訪問介護サービス, .radioサービス種別_通所サービス, .radioサービス種別_宿泊サービス, .radioサービス種別_初期加算, .radioサービス種別_特別指示減算, .radioサービス種別_訪問看護サービス, s77_現在のスケジュールデータ.dbサービス種別)
            cVal.ToRadioButton_なし_Ⅰ_Ⅱ(.RadioButton7, .RadioButton6, .RadioButton1, s77_現在のスケジュールデータ.db認知症加算)
            cVal.ToCheckBox_あり(.CheckBox1, s77_現在のスケジュールデータ.dbM過少サービス減算)
            cVal.ToCheckBox_あり(.CheckBox2, s77_現在のスケジュールデータ.db事業開始支援加算)
            cVal.ToCheckBox_あり(.chk医療訪問看護減算, s77_現在のスケジュールデータ._p月単位_医療訪問看護減算)
            cVal.ToComboBox_選択値(.cmb市町村独自加算, s77_現在のスケジュールデータ.db市町村独自加算)
            ' Run after the radios are filled, because it locks and enables controls from
            ' whichever service-type radio is now checked.
            setサービス種別コントロール()
            ' Ticked only when the month-level emergency key is non-empty and equals this
            ' schedule's provider, so an add-on held by another provider shows as unticked here.
            .chk緊急時訪問加算.Checked = ("" <> s77_現在のスケジュールデータ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 AndAlso
                                         s77_現在のスケジュールデータ.dbFK_サービス事業所 = s77_現在のスケジュールデータ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所)
            .chk特別管理加算.Checked = (s77_現在のスケジュールデータ._p13看護系_Is特別管理加算を算定() AndAlso
                                        s77_現在のスケジュールデータ._p13看護系_特別管理加算_月単位情報_FK_事業所 = s77_現在のスケジュールデータ.dbFK_サービス事業所)
            ' With the checkbox ticked the stored level picks Ⅰ or Ⅱ; otherwise both radios are
            ' cleared and disabled so no level can be picked without the add-on.
            If .chk特別管理加算.Checked Then
                cVal.ToRadioButton_なし_Ⅰ_Ⅱ(Nothing, .rdo特別管理加算Ⅰ, .rdo特別管理加算Ⅱ, s77_現在のスケジュールデータ._p13看護系_特別管理加算_区分)
            Else
                .rdo特別管理加算Ⅰ.Checked = False
                .rdo特別管理加算Ⅱ.Checked = False
                .rdo特別管理加算Ⅰ.Enabled = False
                .rdo特別管理加算Ⅱ.Enabled = .rdo特別管理加算Ⅰ.Enabled
            End If
            cVal.ToControls退院時共同指導加算(.chk退院時共同指導加算, .chk退院時共同指導加算_1回目, .date退院時共同指導加算1回目_指導日, .chk退院時共同指導加算_2回目, .date退院時共同指導加算2回目_指導日, Nothing, s77_現在のスケジュールデータ)
            w_Isターミナル表示 = False
            ' Terminal care is offered only on the actual-results tab and only while no provider
            ' is recorded for it in the month's actual data.
            If Run.MajorNo = en.タブボタン_番号.実績管理 Then
                If "" = 請求_利用者情報.DB月単位情報_実績.ターミナルケア算定_FK_事業所 Then
                    w_Isターミナル表示 = True
                End If
            End If
            .panelターミナルケア.Visible = w_Isターミナル表示
            .panelターミナルケア.Enabled = (Run.MajorNo = en.タブボタン_番号.実績管理)
            ' The stored death date is loaded even when the panel is hidden, so InvokeScreen2Data
            ' sees the saved value.
            .date死亡日._My日付 = s77_現在のスケジュールデータ._p13看護系_ターミナルケア加算_月単位情報_死亡日
            .chkターミナルケア.Checked = ("" <> s77_現在のスケジュールデータ.dbFK_サービス事業所 AndAlso
                                          s77_現在のスケジュールデータ._p13看護系_ターミナルケア加算_月単位情報_FK_事業所 = s77_現在のスケジュールデータ.dbFK_サービス事業所)
            初期表示_共通(m提供票日付リスト)
            ' Events are re-enabled only after every control is loaded, and the one
            ' InvokeScreen2Data call brings the schedule and unit count into line with the screen.
            _EnableControlEvent()
            InvokeScreen2Data()
        End With
        ' The discharge tooltip and provider list are refreshed after the form holds the final
        ' values.
        s_set退院時共同指導加算_ツールチップ()
        m事業所リスト.RefreshJigyosyoList()
    End Sub

    ''' <summary>
    ''' Enables, disables and shows controls from the selected service type and from weekly versus
    ''' monthly mode; InvokeScreen2Data calls it on every pass, so it first resets controls to
    ''' enabled and then disables by case.
    ''' </summary>
    Private Sub setサービス種別コントロール()
        Dim s77_現在のスケジュールデータ As c介護保険_77複合型サービス
        Dim w_Is時間表示 As Boolean
        Dim w_Is初期加算or特別指示 As Boolean
        Dim w_Is週間 As Boolean
        Dim w_選択ラジオ As RadioButton
        Dim w_radio As RadioButton
        With クライアントForm
            s77_現在のスケジュールデータ = CType(mData.介護保険情報_スケジュールデータ, c介護保険_77複合型サービス)
            w_Is週間 = s77_現在のスケジュールデータ._pIs週間スケジュール
            ' Initial add-on and special-instruction reduction cannot be chosen on a weekly plan.
            .radioサービス種別_初期加算.Enabled = Not w_Is週間
            .radioサービス種別_特別指示減算.Enabled = Not w_Is週間
            ' Locks the service type when the schedule asks for it, when an earlier call locked
            ' it, or when the popup opened on 初期加算 or 特別指示減算; only the radio matching the stored
            ' type stays enabled.
            If s77_現在のスケジュールデータ._pIs吹き出し_サービス種別固定化 OrElse mIsサービス種別固定フラグ OrElse
                    m元のサービス種別 = en.小規模多機能サービス種別.初期加算 OrElse
                    m元のサービス種別 = en.小規模多機能サービス種別.訪問看護特別指示減算 Then
                mIsサービス種別固定フラグ = True
                w_選択ラジオ = Nothing
                ' If the stored type matches none of the cases, such as 未定義, w_選択ラジオ stays Nothing
                ' and all six radios end up disabled.
                Select Case s77_現在のスケジュールデータ._t小規模多機能系_サービス種別
                    Case en.小規模多機能サービス種別.通所
                        w_選択ラジオ = .radioサービス種別_通所サービス
                    Case en.小規模多機能サービス種別.訪問
                        w_選択ラジオ = .radioサービス種別_訪問介護サービス
                    Case en.小規模多機能サービス種別.宿泊
                        w_選択ラジオ = .radioサービス種別_宿泊サービス
                    Case en.小規模多機能サービス種別.初期加算
                        w_選択ラジオ = .radioサービス種別_初期加算
                    Case en.小規模多機能サービス種別.訪問看護特別指示減算
                        w_選択ラジオ = .radioサービス種別_特別指示減算
                    Case en.小規模多機能サービス種別.複合型サービス_訪問看護
                        w_選択ラジオ = .radioサービス種別_訪問看護サービス
                End Select
                For Each w_radio In New RadioButton() {.radioサービス種別_訪問介護サービス, .radioサービス種別_訪問看護サービス, .radioサービス種別_通所サービス,
                                                       .radioサービス種別_宿泊サービス, .radioサービス種別_初期加算, .radioサービス種別_特別指示減算}
                    ' Equals against Nothing is False, so with no match every radio is disabled.
                    w_radio.Enabled = w_radio.Equals(w_選択ラジオ)
                Next
            End If
            w_Is初期加算or特別指示 = (.radioサービス種別_初期加算.Checked OrElse .radioサービス種別_特別指示減算.Checked)
            ' Disables the container two levels above the whole-month radio in weekly mode, where
            ' the billing unit cannot be changed.
            .radio給付単位_１ヶ月.Parent.Parent.Enabled = Not w_Is週間
            .Panel3.Enabled = Not w_Is初期加算or特別指示
            ' Reset to enabled before the type checks below, so switching away from 初期加算 or 特別指示減算
            ' turns these controls back on.
            .Panel2.Enabled = True
            .Panel10.Enabled = True
            .chk退院時共同指導加算.Enabled = Not w_Is週間
            .zBase退院時共同指導加算_回数など.Enabled = Not w_Is週間
            .chk緊急時訪問加算.Enabled = True
            .chk特別管理加算.Enabled = True
            .Panel13.Enabled = True
            .chk医療訪問看護減算.Enabled = True
            .GroupBox3.Enabled = True
            .GroupBox1.Enabled = True
            ' 初期加算 disables the nursing add-ons, discharge guidance and the medical-visit
            ' reduction; 特別指示減算 instead disables GroupBox3 and GroupBox1.
            If .radioサービス種別_初期加算.Checked Then
                .Panel2.Enabled = False
                .Panel10.Enabled = False
                .chk退院時共同指導加算.Enabled = False
                .zBase退院時共同指導加算_回数など.Enabled = False
                .chk緊急時訪問加算.Enabled = False
                .chk特別管理加算.Enabled = False
                .Panel13.Enabled = False
                .chk医療訪問看護減算.Enabled = False
            ElseIf .radioサービス種別_特別指示減算.Checked Then
                .GroupBox3.Enabled = False
                .GroupBox1.Enabled = False
            End If
            .date死亡日.Enabled = .chkターミナルケア.Checked
            ' Assigned again after the branch, so Panel2 ends up disabled for 特別指示減算 as well as
            ' for 初期加算, whatever was set above.
            .Panel2.Enabled = Not w_Is初期加算or特別指示
            .CheckBox2.Enabled = Not w_Is初期加算or特別指示
            .Label3.Enabled = Not w_Is初期加算or特別指示
            .cmb市町村独自加算.Enabled = Not w_Is初期加算or特別指示
            ' Times are shown and editable only for visit care, visit nursing and day service;
            ' overnight stays and the two month-level types have no time span.
            w_Is時間表示 = (.radioサービス種別_訪問介護サービス.Checked OrElse .radioサービス種別_訪問看護サービス.Checked OrElse .radioサービス種別_通所サービス.Checked)
            .lbl提供期間.Visible = w_Is時間表示
            .time開始時間.Visible = w_Is時間表示
            .time終了時間.Visible = w_Is時間表示
            .lblFrom.Visible = w_Is時間表示
            .lblDuration.Visible = w_Is時間表示
            .time開始時間.Enabled = (.radioサービス種別_訪問介護サービス.Checked OrElse .radioサービス種別_訪問看護サービス.Checked OrElse .radioサービス種別_通所サービス.Checked)
            .time終了時間.Enabled = .time開始時間.Enabled
            Dim w_サービス種別 As en.小規模多機能サービス種別 = s77_現在のスケジュールデータ._t小規模多機能系_サービス種別
            ' An undefined service type empties both time boxes.
            If w_サービス種別 = en.小規模多機能サービス種別.未定義 Then
                .time開始時間.Text = ""
                .time終了時間.Text = ""
            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes the controls into the schedule, checks the add-ons and either recalculates units or
    ''' shows an error. The base flag IsScreen2Dataの処理中 makes a nested call return at once, and
    ''' control events stay disabled for the whole pass. It always returns True, even when an error
    ''' was shown.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        If IsScreen2Dataの処理中 Then
            Return True
        Else
            _DisableControlEvent()
            MyBase.InvokeScreen2Data()
            Dim s77_現在のスケジュールデータ As c介護保険_77複合型サービス = CType(mData.介護保険情報_スケジュールデータ, c介護保険_77複合型サービス)
            Dim w_Is死亡日エラー As Boolean
            Dim w_Is特別指示減算エラー As Boolean
            Dim w_Is特別管理区分エラー As Boolean
            Dim w_Is退院時1回目エラー As Boolean
            Dim w_Is退院時2回目エラー As Boolean
            Dim w_Is操作あり As Boolean
            Dim w_Msg As String
            Dim s請求_月単位情報 As c請求_月単位情報
            Dim w_Is通常スケジュールあり As Boolean
            Dim w_Is特別指示あり As Boolean
            Dim w_月間データ As c月間DB_データ
            With クライアントForm
                ' Whole-month billing stores 0 for both split days; a split stores the combo's
                ' SelectedIndex as the day, so an index of 0 or -1 counts as unset in the check
                ' below.
                If .radio給付単位_１ヶ月.Checked Then
                    s77_現在のスケジュールデータ.dbM日割_開始日付 = 0
                    s77_現在のスケジュールデータ.dbM日割_終了日付 = 0
                Else
                    s77_現在のスケジュールデータ.dbM日割_開始日付 = .cmb日割_開始日.SelectedIndex
                    s77_現在のスケジュールデータ.dbM日割_終了日付 = .cmb日割_終了日.SelectedIndex
                End If
                ' The service type is stored first, then dependent controls are re-enabled or
                ' disabled for it.
                s77_現在のスケジュールデータ.dbサービス種別 = cVal.FromRadioButton小規模Or複合型_サービス種別(.radioサービス種別_訪問介護サービス, .radioサービス種別_通所サービス, .radioサービス種別_宿泊サービス, .radioサービス種別_初期加算, .radioサービス種別_特別指示減算, .radioサービス種別_訪問看護サービス)
                setサービス種別コントロール()
                If .radio給付単位_日割り.Checked Then
                    ' Only while the user is in a split-day combo with a valid range is the
                    ' reduction checkbox reloaded. Example: 5 to 20 matching saved split 2 (5..20)
                    ' loads 医療訪問看護減算_日割2. The start must be below the end, so a one-day range such
                    ' as 5..5 is not looked up, and a later matching split overrides an earlier
                    ' one.
                    If .cmb日割_開始日.Focused OrElse .cmb日割_終了日.Focused Then
                        If 0 < s77_現在のスケジュールデータ.dbM日割_開始日付 AndAlso 0 < s77_現在のスケジュールデータ.dbM日割_終了日付 AndAlso
                                s77_現在のスケジュールデータ.dbM日割_開始日付 < s77_現在のスケジュールデータ.dbM日割_終了日付 Then
                            s請求_月単位情報 = 請求_利用者情報._p予定または実績_月単位情報DBデータ
                            If s請求_月単位情報.対象_77_給付単位_日割1_開始日 = s77_現在のスケジュールデータ.dbM日割_開始日付 AndAlso
                                    s請求_月単位情報.対象_77_給付単位_日割1_終了日 = s77_現在のスケジュールデータ.dbM日割_終了日付 Then
                                cVal.ToCheckBox_あり(.chk医療訪問看護減算, s請求_月単位情報.対象_77_医療訪問看護減算_日割1)
                            End If
                            If s請求_月単位情報.対象_77_給付単位_日割2_開始日 = s77_現在のスケジュールデータ.dbM日割_開始日付 AndAlso
                                    s請求_月単位情報.対象_77_給付単位_日割2_終了日 = s77_現在のスケジュールデータ.dbM日割_終了日付 Then
                                cVal.ToCheckBox_あり(.chk医療訪問看護減算, s請求_月単位情報.対象_77_医療訪問看護減算_日割2)
                            End If
                            If s請求_月単位情報.対象_77_給付単位_日割3_開始日 = s77_現在のスケジュールデータ.dbM日割_開始日付 AndAlso
                                    s請求_月単位情報.対象_77_給付単位_日割3_終了日 = s77_現在のスケジュールデータ.dbM日割_終了日付 Then
                                cVal.ToCheckBox_あり(.chk医療訪問看護減算, s請求_月単位情報.対象_77_医療訪問看護減算_日割3)
                            End If
                        End If
                    End If
                End If
                ' The reduction is stored as あり only when a provider is set and the box is ticked.
                s77_現在のスケジュールデータ._p月単位_医療訪問看護減算 = cVal.To_1なし_or_2あり("" <> s77_現在のスケジュールデータ.dbFK_サービス事業所 AndAlso .chk医療訪問看護減算.Checked)
                s77_現在のスケジュールデータ.db認知症加算 = cVal.FromRadioButton_なし_Ⅰ_Ⅱ(.RadioButton7, .RadioButton6, .RadioButton1)
                s77_現在のスケジュールデータ.dbM過少サービス減算 = cVal.To_1なし_or_2あり(.CheckBox1.Checked)
                s77_現在のスケジュールデータ.db事業開始支援加算 = cVal.To_1なし_or_2あり(.CheckBox2.Checked)
                s77_現在のスケジュールデータ.db市町村独自加算 = cVal.FromComboBox_選択値(.cmb市町村独自加算)
                s77_現在のスケジュールデータ.dbM減算区分 = cVal.FromRadioButton_なし_定超_人欠(画面_減算指定_なし, 画面_減算指定_定員超過, 画面_減算指定_職員欠員)
                s77_現在のスケジュールデータ.dbサービス提供体制加算 = cVal.FromRadioButton_なし_Ⅰ_Ⅱ_Ⅲ(画面_サービス提供強化加算_なし, 画面_サービス提供強化加算_Ⅰ, 画面_サービス提供強化加算_Ⅱ, 画面_サービス提供強化加算_Ⅲ)
                s77_現在のスケジュールデータ.db処遇改善加算 = cVal.FromRadioButton_なし_Ⅰ_Ⅱ_Ⅲ(画面_介護職員処遇改善加算_なし, 画面_介護職員処遇改善加算_Ⅰ, 画面_介護職員処遇改善加算_Ⅱ, 画面_介護職員処遇改善加算_Ⅲ)
                '緊急時訪問加算
                w_Is操作あり = Not mCtl_chk緊急時加算 Is Nothing
                ' Changes the month-level emergency key only when the user just toggled that
                ' checkbox. Ticked with no key recorded, it records this provider; ticked while
                ' another provider holds it, it unticks the box; unticked while this provider
                ' holds it, it clears the key. Example: key "B", provider "A", ticked → box
                ' unticked and key stays "B".
                If w_Is操作あり Then
                    If .chk緊急時訪問加算.Checked Then
                        If "" = s77_現在のスケジュールデータ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 Then
                            s77_現在のスケジュールデータ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 = s77_現在のスケジュールデータ.dbFK_サービス事業所
                        Else
                            If s77_現在のスケジュールデータ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 <> s77_現在のスケジュールデータ.dbFK_サービス事業所 Then
                                .chk緊急時訪問加算.Checked = False
                            End If
                        End If
                    Else
                        If s77_現在のスケジュールデータ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 = s77_現在のスケジュールデータ.dbFK_サービス事業所 Then
                            s77_現在のスケジュールデータ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 = ""
                        End If
                    End If
                End If
                '特別管理加算
                w_Is特別管理区分エラー = False
                w_Is操作あり = Not mCtl_chk特別管理加算 Is Nothing
                ' Same claim and release as for the emergency add-on; claiming with neither Ⅰ nor
                ' Ⅱ picked also raises the level error. Picking a level radio sets the marker too,
                ' so that also passes through this block.
                If w_Is操作あり Then
                    If .chk特別管理加算.Checked Then
                        If "" = s77_現在のスケジュールデータ._p13看護系_特別管理加算_月単位情報_FK_事業所 Then
                            s77_現在のスケジュールデータ._p13看護系_特別管理加算_月単位情報_FK_事業所 = s77_現在のスケジュールデータ.dbFK_サービス事業所
                            If Not (.rdo特別管理加算Ⅰ.Checked OrElse .rdo特別管理加算Ⅱ.Checked) Then
                                w_Is特別管理区分エラー = True
                            End If
                        Else
                            If s77_現在のスケジュールデータ._p13看護系_特別管理加算_月単位情報_FK_事業所 <> s77_現在のスケジュールデータ.dbFK_サービス事業所 Then
                                .chk特別管理加算.Checked = False
                            End If
                        End If
                    Else
                        If s77_現在のスケジュールデータ._p13看護系_特別管理加算_月単位情報_FK_事業所 = s77_現在のスケジュールデータ.dbFK_サービス事業所 Then
                            s77_現在のスケジュールデータ._p13看護系_特別管理加算_月単位情報_FK_事業所 = ""
                        End If
                    End If
                End If
                ' The level is rewritten from the radios only when a provider is chosen; per the
                ' loading code Ⅰ is stored as 2 and Ⅱ as 3.
                If .chk特別管理加算.Checked And Not ("" = mData.スケジュールデータ.FK_事業所) Then
                    s77_現在のスケジュールデータ._p13看護系_特別管理加算_区分 = ""
                    s77_現在のスケジュールデータ._p13看護系_特別管理加算_区分 = cVal.FromRadioButton_なし_Ⅰ_Ⅱ(Nothing, .rdo特別管理加算Ⅰ, .rdo特別管理加算Ⅱ)
                End If
                ' Checked on every pass, whoever changed what, so a ticked add-on without a level
                ' always blocks OK.
                If .chk特別管理加算.Checked Then
                    If Not (.rdo特別管理加算Ⅰ.Checked OrElse .rdo特別管理加算Ⅱ.Checked) Then
                        w_Is特別管理区分エラー = True
                    End If
                End If
                '退院時共同指導加算
                w_Is退院時1回目エラー = False
                w_Is退院時2回目エラー = False
                ' A round trip from controls to data and back normalises the discharge controls
                ' against the stored month-level visits; it is skipped while no provider is set.
                If "" <> s77_現在のスケジュールデータ.dbFK_サービス事業所 Then
                    cVal.FromControls退院時共同指導加算(.chk退院時共同指導加算, .chk退院時共同指導加算_1回目, .date退院時共同指導加算1回目_指導日, .chk退院時共同指導加算_2回目, .date退院時共同指導加算2回目_指導日, Nothing, s77_現在のスケジュールデータ)
                    cVal.ToControls退院時共同指導加算(.chk退院時共同指導加算, .chk退院時共同指導加算_1回目, .date退院時共同指導加算1回目_指導日, .chk退院時共同指導加算_2回目, .date退院時共同指導加算2回目_指導日, Nothing, s77_現在のスケジュールデータ)
                End If
                ' A visit is in error only when it is ticked, recorded for this service type and
                ' this provider, and has no guidance date; visits recorded elsewhere are not
                ' checked here.
                If .chk退院時共同指導加算.Enabled AndAlso .chk退院時共同指導加算.Checked Then
                    If .chk退院時共同指導加算_1回目.Checked AndAlso
                            s77_現在のスケジュールデータ._p13看護系_退院時共同指導加算_月単位情報_サービス種類1 = s77_現在のスケジュールデータ._pサービス種類 AndAlso
                            s77_現在のスケジュールデータ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1 = s77_現在のスケジュールデータ.dbFK_サービス事業所 Then
                        If mAdo.isNullDate(.date退院時共同指導加算1回目_指導日._My日付) Then
                            With クライアントForm
                                w_Is退院時1回目エラー = True
                            End With
                        End If
                    End If
                    If .chk退院時共同指導加算_2回目.Checked AndAlso
                            s77_現在のスケジュールデータ._p13看護系_退院時共同指導加算_月単位情報_サービス種類2 = s77_現在のスケジュールデータ._pサービス種類 AndAlso
                            s77_現在のスケジュールデータ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2 = s77_現在のスケジュールデータ.dbFK_サービス事業所 Then
                        If mAdo.isNullDate(.date退院時共同指導加算2回目_指導日._My日付) Then
                            With クライアントForm
                                w_Is退院時2回目エラー = True
                            End With
                        End If
                    End If
                End If
                'ターミナルケア加算
                w_Is死亡日エラー = False
                ' The checkbox reports not visible while its panel is hidden, so terminal care is
                ' written only on the actual-results tab with the panel shown. Ticking records
                ' this provider and needs a death date; unticking clears both the key and the
                ' date, in data and on screen.
                If .chkターミナルケア.Visible Then
                    If .chkターミナルケア.Checked Then
                        s77_現在のスケジュールデータ._p13看護系_ターミナルケア加算_月単位情報_FK_事業所 = s77_現在のスケジュールデータ.dbFK_サービス事業所
                        If mAdo.isNullDate(.date死亡日._My日付) Then
                            w_Is死亡日エラー = True
                        Else
                            s77_現在のスケジュールデータ._p13看護系_ターミナルケア加算_月単位情報_死亡日 = .date死亡日._My日付
                        End If
                    Else
                        s77_現在のスケジュールデータ._p13看護系_ターミナルケア加算_月単位情報_FK_事業所 = ""
                        s77_現在のスケジュールデータ._p13看護系_ターミナルケア加算_月単位情報_死亡日 = Nothing
                        If Not mAdo.isNullDate(.date死亡日._My日付) Then
                            .date死亡日._My日付 = Nothing
                        End If
                    End If
                End If
                '特別指示減算
                w_Is特別指示減算エラー = False
                ' For 特別指示減算 or 初期加算 it scans this provider's other month rows of the same type
                ' (different update key): codes 1, 2, 3 or 6 count as a normal schedule and code 5
                ' as a special instruction. An error is raised when a special instruction exists,
                ' here or in another row, without any normal schedule; for 初期加算 alone only another
                ' row's code 5 can trigger it.
                If "" <> s77_現在のスケジュールデータ.dbFK_サービス事業所 Then
                    If .radioサービス種別_特別指示減算.Checked OrElse .radioサービス種別_初期加算.Checked Then
                        w_Is通常スケジュールあり = False
                        w_Is特別指示あり = .radioサービス種別_特別指示減算.Checked
                        For Each w_月間データ In mData._月間スケジュール_リスト
                            If s77_現在のスケジュールデータ._pサービス種類 = w_月間データ.Intサービス種類 AndAlso
                                    s77_現在のスケジュールデータ.dbFK_サービス事業所 = w_月間データ.FK_サービス事業所 Then
                                If s77_現在のスケジュールデータ.db更新キー <> w_月間データ.更新キー Then
                                    If fc.ToInt(w_月間データ.対象_7X_小規模多機能_サービス種別, False) = 2 OrElse
                                            fc.ToInt(w_月間データ.対象_7X_小規模多機能_サービス種別, False) = 6 OrElse
                                            fc.ToInt(w_月間データ.対象_7X_小規模多機能_サービス種別, False) = 1 OrElse
                                            fc.ToInt(w_月間データ.対象_7X_小規模多機能_サービス種別, False) = 3 Then
                                        w_Is通常スケジュールあり = True
                                    ElseIf fc.ToInt(w_月間データ.対象_7X_小規模多機能_サービス種別, False) = 5 Then
                                        w_Is特別指示あり = True
                                    End If
                                End If
                            End If
                        Next
                        w_Is特別指示減算エラー = (w_Is特別指示あり AndAlso Not w_Is通常スケジュールあり)
                    End If
                End If
                w_Msg = ""
                ' The public-expense mid-month check is skipped for 初期加算; when it fails the
                ' message is shown and units are not recalculated.
                If Not クライアントForm.radioサービス種別_初期加算.Checked Then
                    If Not c吹き出し_画面_共通.f_Check公費月途中と月額サービス(請求_利用者情報, クライアントForm.radio給付単位_日割り.Checked, s77_現在のスケジュールデータ._intサービス種類, "") Then
                        w_Msg = c吹き出し_画面_共通.f_Show公費が月途中と月額サービス_メッセージ(請求_利用者情報)
                    End If
                End If
                If w_Msg <> "" Then
                    With クライアントForm
                        s_setエラーステータス(w_Msg)
                    End With
                Else
                    クライアントForm_スケジュール再作成と単位数計算()
                    ' Units are recalculated first, then each error overwrites the message, clears
                    ' units and disables OK; the last call wins, so the special-instruction
                    ' message outranks the discharge, death-date and level messages.
                    If w_Is特別管理区分エラー Then s_setエラーステータス("特別管理加算のⅠかⅡを選択してください。")
                    If w_Is死亡日エラー Then s_setエラーステータス("死亡日を設定してください。")
                    If w_Is退院時2回目エラー Then s_setエラーステータス("退院時共同指導加算(２回目)の指導実施年月日を指定してください。")
                    If w_Is退院時1回目エラー Then s_setエラーステータス("退院時共同指導加算(１回目)の指導実施年月日を指定してください。")
                    If w_Is特別指示減算エラー Then s_setエラーステータス("「" & .radioサービス種別_特別指示減算.Text & "」をスケジュールする前に通常のスケジュールを作成してください。")
                End If
            End With
            ' Control events are turned back on before returning, on both the error and the
            ' success path.
            _EnableControlEvent()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Shows the message, blanks the unit count and service title, repaints the title picture and
    ''' disables OK so the entry cannot be saved as shown.
    ''' </summary>
    Private Sub s_setエラーステータス(ByVal iMsg As String)
        With クライアントForm
            .lblMsg.Text = iMsg
            .lbl単位数.Text = ""
            タイトル_サービスコードと名称 = ""
            .picタイトル.Refresh()
            .btnOK.Enabled = False
        End With
    End Sub

    ''' <summary>
    ''' Applies defaults after a provider is picked: records the provider, loads its settings for
    ''' the billing month, sets the municipal combo and split range, then reconciles the emergency,
    ''' special-management and terminal add-ons against both the provider settings and the
    ''' month-level keys, before loading the remaining defaults from saved schedules.
    ''' </summary>
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
        Dim s77_現在のスケジュールデータ As c介護保険_77複合型サービス
        Dim w_請求年月 As Integer
        Dim w_Index As Integer
        Dim w_月間データ As c月間DB_データ
        Dim w_開始日 As Integer
        Dim w_日割_終了日 As Integer
        Dim w_日割_開始日 As Integer
        Dim w_医療訪問看護減算 As String
        With CType(mData.スケジュールデータ, c月間スケジュール77_複合型サービス)
            ' The provider goes both into the field used by the default routines and into the
            ' schedule.
            m選択済み_FK_事業所 = jjV2.PK_サービス事業者
            .FK_事業所 = jjV2.PK_サービス事業者
            w_請求年月 = fc.d日付関係.西暦YM_Int(請求_利用者情報.請求年月_月初)
            m市町村独自加算_デフォルト値 = jjV2.f_Get事象優先_事業所体制_地域密着_市町村独自加算(.intサービス種類, w_請求年月)
            m緊急時訪問看護加算_デフォルト値 = jjV2.f_Get事象優先_事業所体制_訪問看護_緊急時加算(.intサービス種類, w_請求年月)
            m特別管理体制_デフォルト値 = jjV2.f_Get事象優先_事業所体制_訪問看護_特別管理加算(.intサービス種類, w_請求年月)
            With クライアントForm
                ' The combo index is one less than the provider's setting code. Example: a code of
                ' 3 selects index 2, while a code of 0 stays at index 0.
                w_Index = fc.ToInt(m市町村独自加算_デフォルト値, False)
                If 0 < w_Index Then w_Index -= 1
                .cmb市町村独自加算.SelectedIndex = w_Index
            End With
            s77_現在のスケジュールデータ = .介護保険情報_77複合型サービス
            ' Taken only when the composite-service version is not authenticated; the provider key
            ' and start-up date are then written into the schedule here.
            If Not fc.Is複合型サービス版_認証済み Then
                s77_現在のスケジュールデータ.dbFK_サービス事業所 = jjV2.PK_サービス事業者
                ' Fills an empty split range from an existing type-77 row of the same provider
                ' with a start day set. With no start date on the schedule the first such row is
                ' used; otherwise the row whose range holds the start day. Example: start on the
                ' 12th and a row of 10 to 20 selects 10 and 20.
                If クライアントForm.cmb日割_開始日.SelectedIndex <= 0 Then
                    For Each w_月間データ In 請求_利用者情報._p予定または実績_月間DBデータ_リスト
                        If 0 <> mAdo.Null2Int(w_月間データ.対象_XX_日割開始日) Then
                            If 77 = w_月間データ.Intサービス種類 AndAlso s77_現在のスケジュールデータ.dbFK_サービス事業所 = w_月間データ.FK_サービス事業所 Then
                                If mAdo.isNullDate(s77_現在のスケジュールデータ.dbサービス開始日時) Then
                                    クライアントForm.cmb日割_開始日.SelectedIndex = w_月間データ.対象_XX_日割開始日
                                    クライアントForm.cmb日割_終了日.SelectedIndex = w_月間データ.対象_XX_日割終了日
                                    Exit For
                                End If
                                w_開始日 = fc.d日付関係.日付D_Int(s77_現在のスケジュールデータ.dbサービス開始日時)
                                If w_月間データ.対象_XX_日割開始日 <= w_開始日 AndAlso w_開始日 <= w_月間データ.対象_XX_日割終了日 Then
                                    クライアントForm.cmb日割_開始日.SelectedIndex = w_月間データ.対象_XX_日割開始日
                                    クライアントForm.cmb日割_終了日.SelectedIndex = w_月間データ.対象_XX_日割終了日
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                End If
                s77_現在のスケジュールデータ.db事業開始日 = jjV2.f_Get事象優先_事業所体制_小規模多機能_事業開始日(mData.スケジュールデータ.intサービス種類, fc.d日付関係.西暦YM_Int(請求_利用者情報.請求年月_月初))
            End If
            ' Remembers the level now stored so Value_Changed can restore Ⅰ or Ⅱ when the add-on
            ' is ticked again.
            m特別管理加算区分_設定済み値 = s77_現在のスケジュールデータ._p13看護系_特別管理加算_区分
            _DisableControlEvent()
            ' If other schedules exist outside the same time band (using the visit-nursing helper)
            ' and another provider holds the emergency key, the box is unticked; with no other
            ' schedules this provider takes the key. An unticked box is ticked when this provider
            ' already holds the key.
            If クライアントForm.chk緊急時訪問加算.Checked Then
                If c吹き出し_月間_13_訪問看護.f_Is同一時間帯以外のスケジュールあり(データ_週間or月間, mData.スケジュールデータ, 請求_利用者情報.DB週間プラン_リスト, 請求_利用者情報._p予定または実績_月間DBデータ_リスト, 画面_dateカレンダー._My選択日リスト) Then
                    If jjV2.PK_サービス事業者 <> s77_現在のスケジュールデータ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 Then
                        クライアントForm.chk緊急時訪問加算.Checked = False
                    End If
                Else
                    s77_現在のスケジュールデータ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 = jjV2.PK_サービス事業者
                End If
            Else
                If jjV2.PK_サービス事業者 = s77_現在のスケジュールデータ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 Then
                    クライアントForm.chk緊急時訪問加算.Checked = True
                End If
            End If
            ' Same rule for special management, also clearing both level radios when unticking; an
            ' unticked box is re-ticked only when this provider holds the key and the stored level
            ' is 2 or more.
            If クライアントForm.chk特別管理加算.Checked Then
                If c吹き出し_月間_13_訪問看護.f_Is同一時間帯以外のスケジュールあり(データ_週間or月間, mData.スケジュールデータ, 請求_利用者情報.DB週間プラン_リスト, 請求_利用者情報._p予定または実績_月間DBデータ_リスト, 画面_dateカレンダー._My選択日リスト) Then
                    If jjV2.PK_サービス事業者 <> s77_現在のスケジュールデータ._p13看護系_特別管理加算_月単位情報_FK_事業所 Then
                        クライアントForm.chk特別管理加算.Checked = False
                        クライアントForm.rdo特別管理加算Ⅰ.Checked = False
                        クライアントForm.rdo特別管理加算Ⅱ.Checked = False
                    End If
                Else
                    s77_現在のスケジュールデータ._p13看護系_特別管理加算_月単位情報_FK_事業所 = jjV2.PK_サービス事業者
                End If
            Else
                If jjV2.PK_サービス事業者 = s77_現在のスケジュールデータ._p13看護系_特別管理加算_月単位情報_FK_事業所 Then
                    If 2 <= fc.ToInt(s77_現在のスケジュールデータ._p13看護系_特別管理加算_区分, False) Then
                        クライアントForm.chk特別管理加算.Checked = True
                    End If
                End If
            End If
            ' A provider terminal-care setting below 2 unticks terminal care and clears the death
            ' date.
            If 2 > fc.ToInt(jjV2.f_Get事象優先_事業所体制_訪問看護_ターミナルケア体制(.intサービス種類, w_請求年月), False) Then
                クライアントForm.chkターミナルケア.Checked = False
                クライアントForm.date死亡日._My日付 = Nothing
            End If
            ' The emergency add-on stays ticked only when the provider setting is exactly 2.
            If 2 <> fc.ToInt(m緊急時訪問看護加算_デフォルト値, False) Then
                クライアントForm.chk緊急時訪問加算.Checked = False
            End If
            ' Brings the month-level key in line with the box: a ticked box claims an empty key or
            ' keeps its own, and an unticked box releases only a key this provider holds.
            If クライアントForm.chk緊急時訪問加算.Checked Then
                If "" = s77_現在のスケジュールデータ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 OrElse
                        jjV2.PK_サービス事業者 = s77_現在のスケジュールデータ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 Then
                    s77_現在のスケジュールデータ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 = jjV2.PK_サービス事業者
                End If
            Else
                If jjV2.PK_サービス事業者 = s77_現在のスケジュールデータ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 Then
                    s77_現在のスケジュールデータ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 = ""
                End If
            End If
            _EnableControlEvent()
            ' A special-management setting below 2 unticks the add-on and clears the stored level.
            If 2 > fc.ToInt(m特別管理体制_デフォルト値, False) Then
                クライアントForm.chk特別管理加算.Checked = False
                s77_現在のスケジュールデータ._p13看護系_特別管理加算_区分 = ""
            End If
            ' Same key reconciliation as for the emergency add-on; releasing also clears the
            ' level.
            If クライアントForm.chk特別管理加算.Checked Then
                If "" = s77_現在のスケジュールデータ._p13看護系_特別管理加算_月単位情報_FK_事業所 OrElse
                        jjV2.PK_サービス事業者 = s77_現在のスケジュールデータ._p13看護系_特別管理加算_月単位情報_FK_事業所 Then
                    s77_現在のスケジュールデータ._p13看護系_特別管理加算_月単位情報_FK_事業所 = jjV2.PK_サービス事業者
                End If
            Else
                If jjV2.PK_サービス事業者 = s77_現在のスケジュールデータ._p13看護系_特別管理加算_月単位情報_FK_事業所 Then
                    s77_現在のスケジュールデータ._p13看護系_特別管理加算_月単位情報_FK_事業所 = ""
                    s77_現在のスケジュールデータ._p13看護系_特別管理加算_区分 = ""
                End If
            End If
            ' Saved month data for this provider, the discharge visits and the per-month add-ons
            ' are applied in this order, so the later routines can overwrite checkboxes set by the
            ' earlier ones.
            s_set看護系加算のデフォルト設定()
            s_set退院時共同指導加算_デフォルト値()
            s_set過少や事業開始時加算のデフォルト設定()
            _DisableControlEvent()
            ' Whole-month billing takes the month-level reduction flag. A split takes the flag of
            ' the saved split whose start and end both match, and falls back to 1.なし when none
            ' matches. Example: split 1 to 15 matching saved split 1 reads 医療訪問看護減算_日割1.
            If クライアントForm.radio給付単位_１ヶ月.Checked Then
                cVal.ToCheckBox_あり(クライアントForm.chk医療訪問看護減算, cVal.Isあり(請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_77_医療訪問看護減算))
            ElseIf クライアントForm.radio給付単位_日割り.Checked Then
                w_日割_開始日 = クライアントForm.cmb日割_開始日.SelectedIndex
                w_日割_終了日 = クライアントForm.cmb日割_終了日.SelectedIndex
                If 1 <= w_日割_開始日 AndAlso 1 <= w_日割_終了日 Then
                    w_医療訪問看護減算 = "1.なし"
                    If 請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_77_給付単位_日割1_開始日 = w_日割_開始日 AndAlso
                            請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_77_給付単位_日割1_終了日 = w_日割_終了日 Then
                        w_医療訪問看護減算 = 請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_77_医療訪問看護減算_日割1
                    ElseIf 請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_77_給付単位_日割2_開始日 = w_日割_開始日 AndAlso
                            請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_77_給付単位_日割2_終了日 = w_日割_終了日 Then
                        w_医療訪問看護減算 = 請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_77_医療訪問看護減算_日割2
                    ElseIf 請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_77_給付単位_日割3_開始日 = w_日割_開始日 AndAlso
                            請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_77_給付単位_日割3_終了日 = w_日割_終了日 Then
                        w_医療訪問看護減算 = 請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_77_医療訪問看護減算_日割3
                    End If
                    cVal.ToCheckBox_あり(クライアントForm.chk医療訪問看護減算, cVal.Isあり(w_医療訪問看護減算))
                End If
            End If
            _EnableControlEvent()
        End With
    End Sub

    ''' <summary>
    ''' Acts only on the radio that became checked, so switching the billing unit recalculates once
    ''' rather than also for the radio being unchecked.
    ''' </summary>
    Private Sub クライアントForm_RadioButton_Changed(sender As Object, e As System.EventArgs)
        Dim w_radio As RadioButton = CType(sender, RadioButton)
        If w_radio.Checked Then
            If IsScreen2Dataの処理中 = False Then
                InvokeScreen2Data()
                m事業所リスト.RefreshJigyosyoList()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles every other control change outside a processing pass. Conflicts with add-ons held by
    ''' another provider are rejected with a message, the touched control is marked for
    ''' InvokeScreen2Data, the dementia Ⅱ and start-up add-ons may ask for confirmation, and then
    ''' the schedule is recomputed and the markers cleared. The level radios follow the checkbox at
    ''' the end on every call that reaches it.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(sender As Object, e As System.EventArgs)
        If IsScreen2Dataの処理中 = False Then
            mCtl_chk緊急時加算 = Nothing
            mCtl_chk特別管理加算 = Nothing
            mCtl_chk退院時共同 = Nothing
            mCtl_chkターミナル = Nothing
            Dim s77_現在のスケジュールデータ As c介護保険_77複合型サービス
            Dim s77_月間スケジュール As c月間スケジュール77_複合型サービス = CType(mData.スケジュールデータ, c月間スケジュール77_複合型サービス)
            s77_現在のスケジュールデータ = s77_月間スケジュール.介護保険情報_77複合型サービス
            Dim w_chk As CheckBox
            Dim w_緊急時事業所 As cCashJigyosyo
            Dim w_特別管理事業所 As cCashJigyosyo
            Dim w_ターミナル事業所 As cCashJigyosyo
            Dim w_Is要介護２あり As Boolean
            Dim w_day As Integer
            Dim w_12ヶ月後 As Date
            With クライアントForm
                If TypeOf sender Is CheckBox Then
                    w_chk = CType(sender, CheckBox)
                    '緊急時訪問加算
                    With s77_月間スケジュール
                        ' Another provider already holds the emergency add-on this month: its name
                        ' is shown, the box is unticked and the handler returns without
                        ' recalculating; the programmatic untick raises CheckedChanged again,
                        ' which handles the unticked state.
                        If w_chk.Equals(クライアントForm.chk緊急時訪問加算) AndAlso クライアントForm.chk緊急時訪問加算.Checked AndAlso
                                "" <> s77_現在のスケジュールデータ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 AndAlso
                                s77_現在のスケジュールデータ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 <> .FK_事業所 Then
                            w_緊急時事業所 = mCashManager.Get_サービス事業所情報_PK_Key(s77_現在のスケジュールデータ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所)
                            MsgBox("緊急時訪問加算は、同一月内で１ヵ所しか指定できません。" & vbCr & "(指定済み事業所【" & w_緊急時事業所.GetKobetuMeisyo(fc.ToInt(.サービス種類, False)) & "】)", MsgBoxStyle.OkOnly)
                            クライアントForm.chk緊急時訪問加算.Checked = False
                            Exit Sub
                        End If
                        ' Ticking against a provider setting whose first character is not "2" is
                        ' allowed but warned about, and only once a provider is chosen.
                        If w_chk.Equals(クライアントForm.chk緊急時訪問加算) AndAlso クライアントForm.chk緊急時訪問加算.Checked AndAlso
                                "2" <> Mid(m緊急時訪問看護加算_デフォルト値, 1, 1) Then
                            If "" <> mData.スケジュールデータ.FK_事業所 Then
                                ShowMsg("事業所情報の「緊急時訪問看護加算(" & m緊急時訪問看護加算_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                            End If
                        End If
                        If w_chk.Equals(クライアントForm.chk緊急時訪問加算) Then mCtl_chk緊急時加算 = w_chk
                    End With
                    '特別管理加算
                    With s77_月間スケジュール
                        If w_chk.Equals(クライアントForm.chk特別管理加算) Then
                            If クライアントForm.chk特別管理加算.Checked Then
                                If "" <> s77_現在のスケジュールデータ._p13看護系_特別管理加算_月単位情報_FK_事業所 AndAlso
                                        s77_現在のスケジュールデータ._p13看護系_特別管理加算_月単位情報_FK_事業所 <> .FK_事業所 Then
                                    w_特別管理事業所 = mCashManager.Get_サービス事業所情報_PK_Key(s77_現在のスケジュールデータ._p13看護系_特別管理加算_月単位情報_FK_事業所)
                                    MsgBox("特別管理加算は、同一月内で１ヵ所しか指定できません。" & vbCr & "(指定済み事業所【" & w_特別管理事業所.GetKobetuMeisyo(fc.ToInt(.サービス種類, False)) & "】)", MsgBoxStyle.OkOnly)
                                    クライアントForm.chk特別管理加算.Checked = False
                                    Exit Sub
                                End If
                                ' With a provider setting of 1 a warning is shown; in every case
                                ' the level radios are enabled. Otherwise, when this provider
                                ' holds the key, the remembered level restores Ⅰ for 2 or Ⅱ for 3.
                                If 1 = fc.ToInt(m特別管理体制_デフォルト値, False) Then
                                    If "" <> mData.スケジュールデータ.FK_事業所 Then
                                        ShowMsg("事業所情報の「特別管理体制(" & m特別管理体制_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                                    End If
                                    クライアントForm.rdo特別管理加算Ⅰ.Enabled = True
                                    クライアントForm.rdo特別管理加算Ⅱ.Enabled = True
                                Else
                                    クライアントForm.rdo特別管理加算Ⅰ.Enabled = True
                                    クライアントForm.rdo特別管理加算Ⅱ.Enabled = True
                                    If "" <> s77_現在のスケジュールデータ._p13看護系_特別管理加算_月単位情報_FK_事業所 AndAlso
                                            s77_現在のスケジュールデータ._p13看護系_特別管理加算_月単位情報_FK_事業所 = .FK_事業所 Then
                                        If 2 = fc.ToInt(m特別管理加算区分_設定済み値, False) Then
                                            クライアントForm.rdo特別管理加算Ⅰ.Checked = True
                                        ElseIf 3 = fc.ToInt(m特別管理加算区分_設定済み値, False) Then
                                            クライアントForm.rdo特別管理加算Ⅱ.Checked = True
                                        End If
                                    End If
                                End If
                            Else
                                クライアントForm.rdo特別管理加算Ⅰ.Checked = False
                                クライアントForm.rdo特別管理加算Ⅰ.Enabled = False
                                クライアントForm.rdo特別管理加算Ⅱ.Checked = False
                                クライアントForm.rdo特別管理加算Ⅱ.Enabled = False
                            End If
                        End If
                        If w_chk.Equals(クライアントForm.chk特別管理加算) Then mCtl_chk特別管理加算 = w_chk
                    End With
                    '退院時共同指導加算
                    With s77_月間スケジュール
                        If w_chk.Equals(クライアントForm.chk退院時共同指導加算) Then mCtl_chk退院時共同 = w_chk
                    End With
                    'ターミナルケア加算
                    With s77_月間スケジュール
                        ' Terminal care can be held by one provider only; a conflict shows the
                        ' holder, unticks the box and returns early.
                        If w_chk.Equals(クライアントForm.chkターミナルケア) AndAlso クライアントForm.chkターミナルケア.Checked AndAlso
                                "" <> s77_現在のスケジュールデータ._p13看護系_ターミナルケア加算_月単位情報_FK_事業所 AndAlso
                                s77_現在のスケジュールデータ._p13看護系_ターミナルケア加算_月単位情報_FK_事業所 <> .FK_事業所 Then
                            w_ターミナル事業所 = mCashManager.Get_サービス事業所情報_PK_Key(s77_現在のスケジュールデータ._p13看護系_ターミナルケア加算_月単位情報_FK_事業所)
                            MsgBox("ターミナルケア加算は、１ヵ所しか指定できません。" & vbCr & "(指定済み事業所【" & w_ターミナル事業所.GetKobetuMeisyo(fc.ToInt(.サービス種類, False)) & "】)", MsgBoxStyle.OkOnly)
                            クライアントForm.chkターミナルケア.Checked = False
                            Exit Sub
                        End If
                        If w_chk.Equals(クライアントForm.chkターミナルケア) Then mCtl_chkターミナル = w_chk
                    End With
                End If
                ' A level radio counts as touching the special-management add-on, so
                ' InvokeScreen2Data runs its claim and release logic.
                If TypeOf sender Is RadioButton Then
                    If CType(sender, RadioButton).Equals(.rdo特別管理加算Ⅰ) OrElse CType(sender, RadioButton).Equals(.rdo特別管理加算Ⅱ) Then
                        mCtl_chk特別管理加算 = CType(sender, RadioButton)
                    End If
                End If
                ' Choosing dementia Ⅱ (RadioButton1) when no day in the month has 要介護２ asks for
                ' confirmation with No as the default; No reverts to なし with events suppressed so
                ' no second pass runs.
                If TypeOf sender Is RadioButton AndAlso TryCast(sender, RadioButton).Checked Then
                    If CType(sender, RadioButton).Equals(.RadioButton1) Then
                        w_Is要介護２あり = False
                        For w_day = 1 To 31
                            If "要介護２" = m要介護度リスト(w_day) Then
                                w_Is要介護２あり = True
                                Exit For
                            End If
                        Next
                        If Not w_Is要介護２あり Then
                            If MsgBox("認知症加算Ⅱは「要介護２」で算定可能です。" & vbCr & vbCr & "算定しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                                _DisableControlEvent()
                                .RadioButton7.Checked = True
                                _EnableControlEvent()
                            End If
                        End If
                    End If
                End If
                ' Ticking the start-up support add-on asks for confirmation when the billing month
                ' is at least 12 months after the month of the start-up date. Example: a start-up
                ' date in April gives April of the next year, and billing from that month on
                ' prompts; No unticks it silently.
                If TypeOf sender Is CheckBox AndAlso TryCast(sender, CheckBox).Checked Then
                    If sender.Equals(.CheckBox2) Then
                        With s77_月間スケジュール
                            w_12ヶ月後 = fc.d日付関係.翌月または前月(fc.d日付関係.月初(s77_現在のスケジュールデータ.db事業開始日), 12)
                            If Not mAdo.isNullDate(s77_現在のスケジュールデータ.db事業開始日) Then
                                If fc.d日付関係.西暦YM_Int(w_12ヶ月後) <= fc.d日付関係.西暦YM_Int(請求_利用者情報.請求年月_月初) Then
                                    If MsgBox("事業開始日から12ヶ月以上経過しています。 - 事業開始日：" & fc.d日付関係.和暦YMD(s77_現在のスケジュールデータ.db事業開始日, False) & vbCr & vbCr & "算定しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                                        _DisableControlEvent()
                                        TryCast(sender, CheckBox).Checked = False
                                        _EnableControlEvent()
                                    End If
                                End If
                            End If
                        End With
                    End If
                End If
                ' Warns when an index above 0 is chosen while the provider's setting is 1 or less.
                If sender.Equals(.cmb市町村独自加算) AndAlso 0 < .cmb市町村独自加算.SelectedIndex AndAlso 1 >= fc.ToInt(m市町村独自加算_デフォルト値, False) Then
                    If "" <> mData.スケジュールデータ.FK_事業所 Then
                        ShowMsg("事業所情報の「市町村独自加算(" & m市町村独自加算_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                    End If
                End If
            End With
            ' Recomputes while the marker fields are set, then clears them so later passes from
            ' other sources do not claim or release keys.
            InvokeScreen2Data()
            mCtl_chk緊急時加算 = Nothing
            mCtl_chk特別管理加算 = Nothing
            mCtl_chk退院時共同 = Nothing
            mCtl_chkターミナル = Nothing
            ' Typing in a date box does not refresh the provider list; every other change does.
            If Not (sender.Equals(クライアントForm.date退院時共同指導加算1回目_指導日) OrElse sender.Equals(クライアントForm.date死亡日) OrElse
                    sender.Equals(クライアントForm.date退院時共同指導加算2回目_指導日)) Then
                m事業所リスト.RefreshJigyosyoList()
            End If
        End If
        ' Runs even during a processing pass so the level radios always follow the checkbox, but
        ' it is skipped by the early-return conflict paths above.
        s_setコントロール有効_無効()
    End Sub

    ''' <summary>
    ''' The two billing-unit radios go to the radio handler; every other editable control, including
    ''' the time boxes and date text, goes to Value_Changed.
    ''' </summary>
    Private Sub AddHandler_Sub()

        With クライアントForm
            AddHandler .radio給付単位_１ヶ月.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
            AddHandler .radio給付単位_日割り.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
            AddHandler .radioサービス種別_通所サービス.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .radioサービス種別_訪問介護サービス.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .radioサービス種別_宿泊サービス.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .radioサービス種別_訪問看護サービス.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .radioサービス種別_初期加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .time開始時間.TextChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .time終了時間.TextChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .cmb日割_開始日.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .cmb日割_終了日.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .CheckBox1.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .RadioButton7.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .RadioButton6.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .RadioButton1.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .CheckBox2.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .cmb市町村独自加算.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .radioサービス種別_特別指示減算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk医療訪問看護減算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk緊急時訪問加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk特別管理加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .rdo特別管理加算Ⅰ.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .rdo特別管理加算Ⅱ.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chkターミナルケア.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .date死亡日._MyTextChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk退院時共同指導加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk退院時共同指導加算_1回目.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .date退院時共同指導加算1回目_指導日._MyTextChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk退院時共同指導加算_2回目.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .date退院時共同指導加算2回目_指導日._MyTextChanged, AddressOf クライアントForm_Value_Changed
        End With
    End Sub
    ''' <summary>
    ''' After the base handling a time change recalculates, unless a processing pass is already
    ''' running.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(sender As Object, e As System.EventArgs)
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If IsScreen2Dataの処理中 = False Then
            InvokeScreen2Data()
        End If
    End Sub
    ''' <summary>
    ''' A calendar click is handled by the base first, then recalculated outside a processing pass.
    ''' </summary>
    Public Overrides Sub クライアントForm_Clickカレンダー日付(sender As MyCalendar, clickDate As Date, dayList As Boolean())
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If IsScreen2Dataの処理中 = False Then
            InvokeScreen2Data()
        End If
    End Sub

    ''' <summary>
    ''' On monthly screens, ticks each discharge visit that has a service type above 0 and a
    ''' provider recorded, and ticks the main box if either visit is ticked; it never unticks. A
    ''' date box the user is typing in keeps its text. The tooltip is refreshed in every mode.
    ''' </summary>
    Private Sub s_set退院時共同指導加算_デフォルト値()

        Dim s77_現在のスケジュールデータ As c介護保険_77複合型サービス = CType(mData.介護保険情報_スケジュールデータ, c介護保険_77複合型サービス)

        With クライアントForm
            If データ_週間or月間 <> en.吹き出し_週間or月間.週間 Then
                _DisableControlEvent()
                If 0 < s77_現在のスケジュールデータ._p13看護系_退院時共同指導加算_月単位情報_サービス種類1 AndAlso
                               "" <> s77_現在のスケジュールデータ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1 Then
                    .chk退院時共同指導加算_1回目.Checked = True
                    If .date退院時共同指導加算1回目_指導日.TextBox1.Focused = False Then
                        .date退院時共同指導加算1回目_指導日._My日付 =
                                s77_現在のスケジュールデータ._p13看護系_退院時共同指導加算_月単位情報_指導日1
                    End If

                End If
                If 0 < s77_現在のスケジュールデータ._p13看護系_退院時共同指導加算_月単位情報_サービス種類2 AndAlso
                                "" <> s77_現在のスケジュールデータ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2 Then
                    .chk退院時共同指導加算_2回目.Checked = True
                    If .date退院時共同指導加算2回目_指導日.TextBox1.Focused = False Then
                        .date退院時共同指導加算2回目_指導日._My日付 =
                               s77_現在のスケジュールデータ._p13看護系_退院時共同指導加算_月単位情報_指導日2
                    End If

                End If
                If .chk退院時共同指導加算_1回目.Checked OrElse .chk退院時共同指導加算_2回目.Checked Then
                    .chk退院時共同指導加算.Checked = True
                End If
                _EnableControlEvent()
            End If
        End With
        '退院時共同指導ツールチップ表示
        s_set退院時共同指導加算_ツールチップ()

    End Sub

    ''' <summary>
    ''' Builds a two-line tooltip for the discharge add-on: each visit shows 指定なし, or whether its
    ''' provider is the own provider for that service type, then the provider's name and numbered
    ''' service-type name.
    ''' </summary>
    Private Sub s_set退院時共同指導加算_ツールチップ()
        Dim s77_現在のスケジュールデータ As c介護保険_77複合型サービス
        Dim s77_月間スケジュール As c月間スケジュール77_複合型サービス = CType(mData.スケジュールデータ, c月間スケジュール77_複合型サービス)
        s77_現在のスケジュールデータ = s77_月間スケジュール.介護保険情報_77複合型サービス
        With クライアントForm
            Dim w_info As String = ""
            Dim w_サービス種類 As Integer
            Dim w_FK事業所 As String

            w_サービス種類 = s77_現在のスケジュールデータ._p13看護系_退院時共同指導加算_月単位情報_サービス種類1
            w_FK事業所 = s77_現在のスケジュールデータ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1
            w_info &= "《１回目》"
            If "" = w_FK事業所 Then
                w_info &= "- 指定なし -"
            Else
                ' Own versus other is decided by comparing the recorded key with the own provider
                ' key registered for that service type.
                w_info &= CStr(IIf(mCashManager.認証適用後のサービス種類別自社FK_事業所List(w_サービス種類) = w_FK事業所, "●自社●", "○他社○"))
                w_info &= " " & mCashManager.Get_サービス事業所情報_PK_Key(w_FK事業所).GetKobetuMeisyo(w_サービス種類)
                w_info &= " 【" & c請求_基本.Getサービス種類名称(w_サービス種類, en.Getサービス種類名称_オプション.番号つき) & "】"

            End If

            w_info &= vbCrLf

            w_サービス種類 = s77_現在のスケジュールデータ._p13看護系_退院時共同指導加算_月単位情報_サービス種類2
            w_FK事業所 = s77_現在のスケジュールデータ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2
            w_info &= "《２回目》"
            If "" = w_FK事業所 Then
                w_info &= "- 指定なし -"
            Else
                w_info &= CStr(IIf(mCashManager.認証適用後のサービス種類別自社FK_事業所List(w_サービス種類) = w_FK事業所, "●自社●", "○他社○"))
                w_info &= " " & mCashManager.Get_サービス事業所情報_PK_Key(w_FK事業所).GetKobetuMeisyo(w_サービス種類)
                w_info &= " 【" & c請求_基本.Getサービス種類名称(w_サービス種類, en.Getサービス種類名称_オプション.番号つき) & "】"
            End If

            .ToolTip1.SetToolTip(.chk退院時共同指導加算, w_info)

        End With

    End Sub
    ''' <summary>
    ''' Runs only when a month row exists for this service type and the chosen provider; it then
    ''' loads discharge visits, special management with its level (2 as Ⅰ, 3 as Ⅱ), the emergency
    ''' add-on and terminal care from month-level data, and claims the keys for this provider where
    ''' ticked.
    ''' </summary>
    Private Sub s_set看護系加算のデフォルト設定()
        Dim s請求_月単位情報 As c請求_月単位情報 = 請求_利用者情報._p予定または実績_月単位情報DBデータ
        Dim s請求_月間スケジュール As List(Of c月間DB_データ) = 請求_利用者情報._p予定または実績_月間DBデータ_リスト
        Dim ss月間スケジュールデータ As c月間DB_データ = Nothing
        For Each w_月間データ As c月間DB_データ In s請求_月間スケジュール
            If mData.スケジュールデータ.intサービス種類 = w_月間データ.Intサービス種類 AndAlso
                                m選択済み_FK_事業所 = w_月間データ.FK_サービス事業所 Then
                ss月間スケジュールデータ = w_月間データ
                Exit For
            End If
        Next
        If ss月間スケジュールデータ Is Nothing = False Then
            Dim w_介護保険_現在のスケジュールデータ As c介護保険_77複合型サービス = CType(mData.介護保険情報_スケジュールデータ, c介護保険_77複合型サービス)
            _DisableControlEvent()
            With クライアントForm
                .chk退院時共同指導加算.Checked = s請求_月単位情報._pIs退院時共同指導加算を算定中
                .chk退院時共同指導加算_1回目.Checked = (s請求_月単位情報._p退院時共同指導加算_FK_事業所_1回目 <> "")
                .date退院時共同指導加算1回目_指導日._My日付 = s請求_月単位情報.対象_XX_退院時共同指導加算_摘要_指導日_1回目

                .chk退院時共同指導加算_2回目.Checked = (s請求_月単位情報._p退院時共同指導加算_FK_事業所_2回目 <> "")
                .date退院時共同指導加算2回目_指導日._My日付 = s請求_月単位情報.対象_XX_退院時共同指導加算_摘要_指導日_2回目
                ' The provider key only has to occur somewhere inside the stored text for the box
                ' to be ticked, whereas terminal care below needs an exact match.
                .chk特別管理加算.Checked = ("" <> s請求_月単位情報.対象_77_特別管理 AndAlso
                                            InStr(s請求_月単位情報.対象_77_特別管理, ss月間スケジュールデータ.FK_サービス事業所) > 0)
                .rdo特別管理加算Ⅰ.Checked = (2 = fc.ToInt(s請求_月単位情報.対象_77_特別管理加算区分, False))
                .rdo特別管理加算Ⅱ.Checked = (3 = fc.ToInt(s請求_月単位情報.対象_77_特別管理加算区分, False))
                If .chk特別管理加算.Checked Then
                    w_介護保険_現在のスケジュールデータ._p13看護系_特別管理加算_月単位情報_FK_事業所 = ss月間スケジュールデータ.FK_サービス事業所
                    w_介護保険_現在のスケジュールデータ._p13看護系_特別管理加算_区分 = s請求_月単位情報.対象_77_特別管理加算区分
                End If
                .chk緊急時訪問加算.Checked = ("" <> s請求_月単位情報.対象_77_緊急時訪問 AndAlso
                                            InStr(s請求_月単位情報.対象_77_緊急時訪問, ss月間スケジュールデータ.FK_サービス事業所) > 0)
                If .chk緊急時訪問加算.Checked Then
                    w_介護保険_現在のスケジュールデータ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 = ss月間スケジュールデータ.FK_サービス事業所
                End If
                .chkターミナルケア.Checked = ("" <> s請求_月単位情報.対象_77_ターミナル AndAlso
                                            s請求_月単位情報.対象_77_ターミナル = m選択済み_FK_事業所)
                If .chkターミナルケア.Checked Then
                    .date死亡日._My日付 = s請求_月単位情報.ターミナルケア_摘要_死亡日
                Else
                    .date死亡日._My日付 = Nothing
                End If
            End With
            _EnableControlEvent()
        End If
    End Sub

    ''' <summary>
    ''' Level radios are usable only while the special-management checkbox is ticked.
    ''' </summary>
    Private Sub s_setコントロール有効_無効()
        With クライアントForm
            .rdo特別管理加算Ⅰ.Enabled = .chk特別管理加算.Checked
            .rdo特別管理加算Ⅱ.Enabled = .chk特別管理加算.Checked
        End With
    End Sub


    ''' <summary>
    ''' Chooses where the per-month add-ons come from. On a monthly screen an existing month row
    ''' wins; failing that, on the planning tab, a week row; otherwise only the start-up add-on is
    ''' rechecked against the provider setting. A weekly screen prefers a week row, then a month
    ''' row, then the same fallback.
    ''' </summary>
    Private Sub s_set過少や事業開始時加算のデフォルト設定()
        Dim s請求_月単位情報 As c請求_月単位情報 = 請求_利用者情報._p予定または実績_月単位情報DBデータ
        Dim s請求_月間スケジュール As List(Of c月間DB_データ) = 請求_利用者情報._p予定または実績_月間DBデータ_リスト
        Dim w_事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(m選択済み_FK_事業所)
        Dim ss月間スケジュールデータ As c月間DB_データ = Nothing
        For Each w_月間データ As c月間DB_データ In s請求_月間スケジュール
            If mData.スケジュールデータ.intサービス種類 = w_月間データ.Intサービス種類 AndAlso
                                m選択済み_FK_事業所 = w_月間データ.FK_サービス事業所 Then
                ss月間スケジュールデータ = w_月間データ
                Exit For
            End If
        Next
        Dim ss週間スケジュールデータ As c週間DB_データ = Nothing
        For Each w_週間データ As c週間DB_データ In 請求_利用者情報.DB週間プラン_リスト
            If w_週間データ.Intサービス種類 = mData.スケジュールデータ.intサービス種類 AndAlso
                                    m選択済み_FK_事業所 = w_週間データ.FK_サービス事業所 Then
                ss週間スケジュールデータ = w_週間データ
                Exit For
            End If
        Next
        If データ_週間or月間 = en.吹き出し_週間or月間.月間 Then
            If ss月間スケジュールデータ Is Nothing = False Then
                s_setスケジュールから_認知症加算_過少サービス減算_事業開始時支援加算(ss月間スケジュールデータ)
            ElseIf Run.MajorNo = en.タブボタン_番号.予定管理 Then
                If ss週間スケジュールデータ Is Nothing = False Then
                    s_setスケジュールから_一月を通して統一する加算(ss週間スケジュールデータ)
                Else
                    With クライアントForm

                        ' The fallback never ticks the start-up add-on; it keeps a tick only when
                        ' the provider setting for the billing month is 2.
                        If .CheckBox2.Checked Then
                            .CheckBox2.Checked = (2 = fc.ToInt(w_事業所.f_Get事象優先_事業所体制_小規模多機能_事業開始時支援加算(
                                                mData.スケジュールデータ.intサービス種類, fc.d日付関係.西暦YM_Int(請求_利用者情報.請求年月_月初)), False))
                        End If
                    End With
                End If
            Else

                With クライアントForm

                    If .CheckBox2.Checked Then
                        .CheckBox2.Checked = (2 = fc.ToInt(w_事業所.f_Get事象優先_事業所体制_小規模多機能_事業開始時支援加算(
                                                mData.スケジュールデータ.intサービス種類, fc.d日付関係.西暦YM_Int(請求_利用者情報.請求年月_月初)), False))
                    End If
                End With
            End If
        ElseIf データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
            If ss週間スケジュールデータ Is Nothing = False Then
                s_setスケジュールから_一月を通して統一する加算(ss週間スケジュールデータ)
            ElseIf ss月間スケジュールデータ Is Nothing = False Then
                s_setスケジュールから_認知症加算_過少サービス減算_事業開始時支援加算(ss月間スケジュールデータ)
            Else
                With クライアントForm

                    If .CheckBox2.Checked Then
                        .CheckBox2.Checked = (2 = fc.ToInt(w_事業所.f_Get事象優先_事業所体制_小規模多機能_事業開始時支援加算(
                                                mData.スケジュールデータ.intサービス種類, fc.d日付関係.西暦YM_Int(請求_利用者情報.請求年月_月初)), False))
                    End If
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies dementia, under-service reduction, start-up, reduction type, both staffing add-ons
    ''' and the municipal add-on from a saved month row into the controls. Events are disabled and
    ''' the base message-suppression flag is set around it, so no confirmations or recalculations
    ''' fire.
    ''' </summary>
    Private Sub s_setスケジュールから_認知症加算_過少サービス減算_事業開始時支援加算(ByVal i月間スケジュール As c月間DB_データ)
        _DisableControlEvent()
        s_set共通コントロール_メッセージ抑止フラグ(True)
        With i月間スケジュール
            cVal.ToRadioButton_なし_Ⅰ_Ⅱ(クライアントForm.RadioButton7, クライアントForm.RadioButton6, クライアントForm.RadioButton1, .対象_7X_小規模多機能_認知症加算)
            cVal.ToCheckBox_あり(クライアントForm.CheckBox1, .対象_7X_小規模多機能_過少サービス減算あり)
            cVal.ToCheckBox_あり(クライアントForm.CheckBox2, .対象_7X_小規模多機能_事業開始時支援加算)
            cVal.ToRadioButton_なし_定超_人欠(クライアントForm.radio減算_なし, クライアントForm.radio減算_定員超過, クライアントForm.radio減算_職員欠員, .対象_XX_減算指定)
            cVal.ToRadioButton_なし_Ⅰ_Ⅱ_Ⅲ(クライアントForm.RadioButton15, クライアントForm.RadioButton14, クライアントForm.RadioButton13, クライアントForm.RadioButton12, .対象_XX_サービス提供体制強化加算)
            cVal.ToRadioButton_なし_Ⅰ_Ⅱ_Ⅲ(クライアントForm.RadioButton11, クライアントForm.RadioButton10, クライアントForm.RadioButton9, クライアントForm.RadioButton8, .対象_XX_介護職員処遇改善加算)
            cVal.ToComboBox_選択値(クライアントForm.cmb市町村独自加算, CStr(.対象_7X_小規模多機能_市町村独自加算))
        End With
        s_set共通コントロール_メッセージ抑止フラグ(False)
        _EnableControlEvent()

    End Sub
    ''' <summary>
    ''' Same copy from a saved weekly row, field for field, under the same event and message
    ''' suppression.
    ''' </summary>
    Private Sub s_setスケジュールから_一月を通して統一する加算(ByVal i週間スケジュール As c週間DB_データ)
        _DisableControlEvent()
        s_set共通コントロール_メッセージ抑止フラグ(True)
        With i週間スケジュール
            cVal.ToRadioButton_なし_Ⅰ_Ⅱ(クライアントForm.RadioButton7, クライアントForm.RadioButton6, クライアントForm.RadioButton1, .対象_7X_小規模多機能_認知症加算)
            cVal.ToCheckBox_あり(クライアントForm.CheckBox1, .対象_7X_小規模多機能_過少サービス減算あり)
            cVal.ToCheckBox_あり(クライアントForm.CheckBox2, .対象_7X_小規模多機能_事業開始時支援加算)
            cVal.ToRadioButton_なし_定超_人欠(クライアントForm.radio減算_なし, クライアントForm.radio減算_定員超過, クライアントForm.radio減算_職員欠員, .対象_XX_減算指定)
            cVal.ToRadioButton_なし_Ⅰ_Ⅱ_Ⅲ(クライアントForm.RadioButton15, クライアントForm.RadioButton14, クライアントForm.RadioButton13, クライアントForm.RadioButton12, .対象_XX_サービス提供体制強化加算)
            cVal.ToRadioButton_なし_Ⅰ_Ⅱ_Ⅲ(クライアントForm.RadioButton11, クライアントForm.RadioButton10, クライアントForm.RadioButton9, クライアントForm.RadioButton8, .対象_XX_介護職員処遇改善加算)
            cVal.ToComboBox_選択値(クライアントForm.cmb市町村独自加算, CStr(.対象_7X_小規模多機能_市町村独自加算))
        End With
        s_set共通コントロール_メッセージ抑止フラグ(False)
        _EnableControlEvent()

    End Sub

End Class
