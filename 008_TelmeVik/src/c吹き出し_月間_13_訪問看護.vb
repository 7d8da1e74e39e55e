' Drives the visit nursing schedule popup. It creates the f吹き出し_13_訪問看護 form and routes its
' controls' change events into クライアントForm_Value_Changed. InvokeScreen2Data then copies the control
' states into the schedule object held by mData and rebuilds the schedule and its unit count.
' Emergency visit, special management and terminal care can each be designated for one office per
' month, so the handler and InvokeScreen2Data compare the schedule's office with the month's
' designated office and clear a box that another office already holds. The flag mIsScreen2Dataの処理中
' is shared by every path; while it is True, code can set controls without the handler or the
' recalculation acting on them. Calls run in this order: the constructor, then
' クライアントForm_Myプログラム開始 with 初期表示処理, then user edits or office selection, and IsDataOK before
' saving.
Imports fc = FcBasic.fcBasicFunc
Imports TelmeVik.c回数チェック
Imports TelmeVik.c月間請求データチェック
''' <summary>
''' Overrides the base members that expose the form's controls and rebuild the schedule, and adds
''' the visit nursing add-on rules on top of them.
''' </summary>
Public Class c吹き出し_月間_13_訪問看護 : Inherits c吹き出し_画面_共通
    ''' <summary>
    ''' Created in the constructor and set to Nothing by クライアントForm_Nothing. Every screen property
    ''' and handler below dereferences it, so none of them may run after the form is released.
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_13_訪問看護
    '
    Public mData As c吹き出し_データ_共通
    ''' <summary>
    ''' Indexed by day of month, 1 to 31. Index 0 is never filled by the constructor. It is passed
    ''' to 初期表示_共通 during the first display.
    ''' </summary>
    Private m提供票日付リスト() As Boolean
    '
    Private mIsScreen2Dataの処理中 As Boolean
    ''' <summary>
    ''' Offices eligible for the first-visit add-on. It is read by check初回加算_初期表示 on first display
    ''' and by check初回加算_事業所変更時 when the office changes.
    ''' </summary>
    Private m初回加算事業所リスト As List(Of String)
    ''' <summary>
    ''' The office currently chosen for this schedule. It is empty until an office is known. The
    ''' default routines use it to find the month's existing schedules of the same office.
    ''' </summary>
    Private m選択済み_FK_事業所 As String
    ''' <summary>
    ''' The special management category that was already designated for the month, captured before
    ''' InvokeScreen2Data can overwrite the schedule. When this office re-checks the add-on, the
    ''' handler restores radio Ⅰ or Ⅱ from it.
    ''' </summary>
    Private m特別管理加算区分_設定済み値 As String
    '事業所デフォルト値
    Private m緊急時訪問看護加算_デフォルト値 As String
    ''' <summary>
    ''' The office's special management setting. A code below 2 clears the add-on on office change
    ''' and gives a warning when the user checks it.
    ''' </summary>
    Private m特別管理体制_デフォルト値 As String
    '
    Private mCtl_chk緊急時加算 As Control
    Private mCtl_chk特別管理加算 As Control
    Private mCtl_chk退院時共同 As Control
    Private mCtl_chkターミナル As Control '542	2011秋

    ''' <summary>
    ''' The schedule object becomes mData's schedule data. The optional month and week lists replace
    ''' mData's lists only when they are given. The provision-sheet day list is copied value by
    ''' value into a new 32-entry array, so later changes to the caller's array do not reach this
    ''' popup.
    ''' </summary>
    Public Sub New(ByRef iスケジュールデータ As c月間スケジュール13_訪問看護, ByRef riyosyaInf As c請求_利用者情報, ByRef i提供票_日付リスト() As Boolean, _
        ByVal i中山間地域事業所リスト As List(Of String), _
        ByVal i中山間地域利用者リスト As List(Of String), _
        ByVal i初回加算事業所リスト As List(Of String), _
        ByVal iスケジュール内全事業所リスト As List(Of String), _
        Optional ByVal i医療_請求_利用者情報 As c医療_請求_利用者情報 = Nothing, _
        Optional ByVal i月間スケジュール_リスト As List(Of c月間DB_データ) = Nothing, _
        Optional ByVal i週間スケジュール_リスト As List(Of c週間DB_データ) = Nothing)

        ' Held True through construction and initial display so that control changes do not
        ' recalculate half-loaded data. It is cleared just before the first InvokeScreen2Data in
        ' 初期表示処理.
        mIsScreen2Dataの処理中 = True
        ' The office list is limited to the service type of the schedule, with the type text
        ' converted to an integer.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)

        'フォームを生成
        Me.クライアントForm = New f吹き出し_13_訪問看護
        '
        Run.SaveクライアントForm = Run.クライアントForm
        ' The form that was current is kept in SaveクライアントForm before this popup becomes current.
        Run.クライアントForm = Me.クライアントForm
        'コントロールたちのValue_Changedを付加
        AddHandler_Sub()
        'リスト構築
        Dim lstControl As List(Of cItemData) = CreateControlList()
        'データを生成（リストを渡す）
        Me.mData = New c吹き出し_データ_共通(lstControl, riyosyaInf, iスケジュールデータ, i医療_請求_利用者情報)
        ' mData must be built before these two assignments, because both lines write into it.
        If i月間スケジュール_リスト IsNot Nothing Then mData._月間スケジュール_リスト = i月間スケジュール_リスト
        If i週間スケジュール_リスト IsNot Nothing Then mData._週間スケジュール_リスト = i週間スケジュール_リスト
        m初回加算事業所リスト = i初回加算事業所リスト
        チェック用中山間地域事業所リスト = i中山間地域事業所リスト
        チェック用中山間地域利用者リスト = i中山間地域利用者リスト
        チェック用スケジュール内全事業所リスト = iスケジュール内全事業所リスト
        '提供票の日付リスト
        ReDim Me.m提供票日付リスト(31)
        ' A passed provision-sheet day list fixes the days, so the calendar is disabled. The
        ' passed array must have indexes up to 31.
        If i提供票_日付リスト IsNot Nothing Then
            クライアントForm.dateカレンダー.Enabled = False
            ' The copy starts at index 1, so the caller's array needs at least 32 entries. A
            ' Nothing list leaves every day False and the calendar enabled.
            For i As Integer = 1 To 31
                Me.m提供票日付リスト(i) = i提供票_日付リスト(i)
            Next
        End If
    End Sub

#Region "抽象メソッド実装 2010.01.15実装変更"
    ''' <summary>
    ''' Each override in this region returns the matching control of クライアントForm. Reading any of them
    ''' after クライアントForm_Nothing fails with a null reference.
    ''' </summary>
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
    '1.0.4.1 2018.4
    Public Overrides ReadOnly Property 画面_text開始時間() As MyTime
        Get
            Return クライアントForm.time開始時間
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_text終了時間() As MyTime
        Get
            Return クライアントForm.time終了時間
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl時間間隔() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lblDuration
        End Get
    End Property
    '
    Public Overrides ReadOnly Property 画面_lbl開始日() As My3Dパネル
        Get
            ' This popup has no start or end date panels.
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
    Public Overrides ReadOnly Property 画面_OK_ボタン() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Cancel_ボタン() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btnCancel
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_削除_ボタン() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn削除
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ツールチップ() As System.Windows.Forms.ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.chkサービス提供体制強化加算
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_事業所提供地域() As System.Windows.Forms.Panel
        Get
            ' The designer names Panel2, CheckBox1, CheckBox4 and CheckBox5 are mapped to the area
            ' panel, the two mountain-region boxes and the same-building reduction box by these
            ' four properties.
            Return クライアントForm.Panel2
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_中山間地域事業所() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_中山間地域利用者() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox4
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_同一建物居住減算() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox5
        End Get
    End Property
    ''' <summary>
    ''' The DirectCast throws InvalidCastException if the schedule data is not a c月間スケジュール13_訪問看護.
    ''' </summary>
    Public Overrides ReadOnly Property 週間データ用_曜日() As String
        Get
            Return DirectCast(mData.スケジュールデータ, c月間スケジュール13_訪問看護).週間データ用_曜日
        End Get
    End Property

#End Region
    '
    '		サービス種類別の月間スケジュール作成（abstractから）
    '---------------------------------------------------------------------
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As c請求_基本
        ' Builds a new schedule object from the working schedule s13, the dates passed in and the
        ' chosen office cache jjV2. The user's public-expense list comes from mData, and
        ' 加算_同一建物居住減算 comes from the base class.
        Dim t13 As c月間スケジュール13_訪問看護 = Nothing
        Dim s13 As c月間スケジュール13_訪問看護 = mData.スケジュールデータ

        ' The medical schedule object is created on demand when processing medical visit nursing,
        ' so the constructor below never receives Nothing in that case.
        If Me.Is医療訪問看護処理中 AndAlso s13._医療_訪問看護スケジュール Is Nothing Then
            s13._医療_訪問看護スケジュール = New c医療_月間DB_データ
        End If

        ' The arguments are positional, so their order must match the c月間スケジュール13_訪問看護 constructor
        ' exactly. The tenth argument is the fixed text "1.非該当" and not a field of s13.
        t13 = New c月間スケジュール13_訪問看護(fc.ToInt(s13.サービス種類, False), _
             True, _
             s13.更新キー, _
             jjV2, _
             mData.請求_利用者情報.公費リスト, _
             サービス開始日時, _
             サービス終了日時, _
             s13.資格者区分, _
             s13.有無_ターミナルケア, _
             "1.非該当", _
             s13.死亡日, _
             s13.有無_二人訪問, _
             s13.有無_二人訪問_30分未満, _
             s13.有無_時間延長, _
             s13.有無_緊急時訪問看護, _
             s13.特別管理加算区分, _
             s13.有無_緊急時夜朝加算, _
             s13.指定済み_緊急時訪問加算_FK_事業所, _
             s13.指定済み_特別管理加算_FK_事業所, _
             s13.指定済み_特別管理加算_区分, _
             s13.指定済み_退院時共同指導加算_FK_事業所_1回目, _
             s13.指定済み_退院時共同指導加算_サービス種類_1回目, _
             s13.摘要_指導加算_指導日_1回目, _
             s13.指定済み_退院時共同指導加算_FK_事業所_2回目, _
             s13.指定済み_退院時共同指導加算_サービス種類_2回目, _
             s13.摘要_指導加算_指導日_2回目, _
             s13.指定済み_ターミナルケア加算_FK_事業所, _
             s13.対象_XX_サービス提供体制強化, _
             s13.Is中山間地域_事業所加算, _
             s13.Is中山間地域_利用者加算, _
             s13.有無_初回加算, _
             s13.有無_介護連携強化加算, _
             s13.有無_一日で２回超, _
             s13.有無_強制でリハビリ2超, 加算_同一建物居住減算, s13.摘要_連携加算_出席日, s13._医療_訪問看護スケジュール)
        Return t13
    End Function
    '
    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' Controls are bound before 初期表示処理 so that the values it sets land on controls that
        ' already hold their lists and data.
        With Me.クライアントForm
            'コントロールにデータバインド
            InitContorols()
            ' In the weekly view InitControls_週間 sets up the controls; only the monthly view shows
            ' the calendar.
            If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                ' In the weekly view the calendar is not made visible here.
                InitControls_週間()
            Else
                .dateカレンダー.Visible = True
            End If
        End With
        '初期表示処理
        Me.初期表示処理()
    End Sub

    ''' <summary>
    ''' After this, any handler that reaches クライアントForm would dereference Nothing.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        'クライアントFormが閉じられる場合
        Me.クライアントForm = Nothing
    End Sub
    '
    '-----------------------------------------------------------------------------
    '
    '	データを取得する（現在のコントロールの値から）
    '
    '-----------------------------------------------------------------------------
    Public Overrides Function Getデータ_基本() As cデータ_基本
        ' Returns the live mData object itself, the same one that InvokeScreen2Data updates.
        Return Me.mData
    End Function
    ''' <summary>
    ''' Returns the form typed as the plain Form base class.
    ''' </summary>
    Public Overrides Function Getフォーム_クライアント() As Form
        Return Me.クライアントForm
    End Function
    '-----------------------------------------------------------------------------
    '	データのチェック（必須項目があるか etc)
    '				抽象
    '-----------------------------------------------------------------------------
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        ' The same-day care/medical check runs first; rehab-over-2 confirmation is asked only if
        ' it passes.
        Dim isCancel As Boolean = False
        '
        check訪問看護_介護と医療_同日算定( _
           Me.mData._月間スケジュール_リスト, Me.mData.スケジュールデータ, Me.mData.スケジュールデータ.日付リスト, isCancel)
        ' A cancel from the same-day care and medical dialog stops validation before the rehab
        ' question is asked.
        If isCancel Then Return False
        ' The view mode, the weekly plans, the month's schedules and the calendar's selected days
        ' are passed in, so the check sees the same days the user picked.
        If f_Is同日に訪問看護リハビリ２超スケジュールが存在するため中断するか( _
           データ_週間or月間, Me.mData.スケジュールデータ, Me.請求_利用者情報.DB週間プラン_リスト, Me.請求_利用者情報._p予定または実績_月間DBデータ_リスト, Me.画面_dateカレンダー._My選択日リスト) = True Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Asserts that office data was passed in and replaces errItems with a new empty list.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        fc._Assert(Not iキャッシュ_データ Is Nothing, "プロパティ確認：事業所情報がNothing")
        errItems = New List(Of String)
        Dim isOK As Boolean = True
        Dim msg As String = ""
        Dim s13 As c月間スケジュール13_訪問看護 = Me.mData.スケジュールデータ
        With iキャッシュ_データ

        End With
        ' isOK is never set to False in this method, so the result is True and errItems stays
        ' empty.
        Return isOK
    End Function


#Region " _利用者情報()の初期表示処理 "
    ''' <summary>
    ''' Sets every control from the working schedule s13 and the month's data while change handling
    ''' is suppressed, then clears the suppression flag and runs one full recalculation. Later steps
    ''' may overwrite boxes set by earlier ones, so the order of the calls below matters.
    ''' </summary>
    Public Sub 初期表示処理()
        With Me.クライアントForm
            Dim s13 As c月間スケジュール13_訪問看護 = Me.mData.スケジュールデータ
            Dim canTeam As Boolean
            '
            If "" <> s13.FK_事業所 Then
                ' The office cache is looked up only when the schedule already has an office. Its
                ' detail settings become the defaults that the change handler compares against.
                Dim jj_event As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(s13.FK_事業所)
                Me.m選択済み_FK_事業所 = s13.FK_事業所
                '事業所デフォルト値
                Me.m緊急時訪問看護加算_デフォルト値 = jj_event.詳細_訪問看護_緊急時訪問看護加算
                Me.m特別管理体制_デフォルト値 = jj_event.詳細_訪問看護_特別管理体制
                '同月内で、他事業所で算定済み
                Me.m特別管理加算区分_設定済み値 = s13.指定済み_特別管理加算_区分
                ' The working category is overwritten with the one already set for the month, so
                ' the screen opens with the month's category.
                s13.特別管理加算区分 = s13.指定済み_特別管理加算_区分
            End If
            ' This selection is provisional; the SelectedIndex block further down makes the final
            ' choice from the qualification code.
            .cmb資格者区分.SelectedItem = s13.資格者区分
            ' Flags are stored as "code.label" text such as "2.該当". Only the first character is
            ' tested.
            If "2" = Mid(s13.有無_二人訪問, 1, 1) Then
                ' Example: with 有無_二人訪問 "2.該当" and 有無_二人訪問_30分未満 "1.非該当", the 30-minutes-or-more
                ' radio is checked and the under-30 radio is not.
                .radio複数名訪問_30分未満.Checked = ("2" = Mid(s13.有無_二人訪問_30分未満, 1, 1))
                .radio複数名訪問_30分以上.Checked = Not ("2" = Mid(s13.有無_二人訪問_30分未満, 1, 1))
            Else
                .radio複数名訪問_なし.Checked = True
            End If
            .chk1時間30分以上.Checked = ("2" = Mid(s13.有無_時間延長, 1, 1))
            ' Emergency is shown checked only when this office is the month's designated holder.
            .chk緊急時訪問加算.Checked = ("2" = Mid(s13.有無_緊急時訪問看護, 1, 1) AndAlso s13.指定済み_緊急時訪問加算_FK_事業所 = s13.FK_事業所)
            ' The category was already replaced with the month's designated one above when an
            ' office is set. A value that converts to 2 or 3 (Ⅰ or Ⅱ) checks the box, but only for
            ' the designated office.
            .chk特別管理加算.Checked = (1 < fc.ToInt(s13.特別管理加算区分, False) AndAlso s13.指定済み_特別管理加算_FK_事業所 = s13.FK_事業所)
            ' Ⅰ is chosen when the month's designated category converts to 2, and Ⅱ when it
            ' converts to 3.
            If .chk特別管理加算.Checked AndAlso 2 = fc.ToInt(s13.指定済み_特別管理加算_区分, False) Then
                .rdo特別管理加算Ⅰ.Checked = True
            ElseIf .chk特別管理加算.Checked AndAlso 3 = fc.ToInt(s13.指定済み_特別管理加算_区分, False) Then
                .rdo特別管理加算Ⅱ.Checked = True
            Else
                '未設定の場合
                .rdo特別管理加算Ⅰ.Checked = False
                .rdo特別管理加算Ⅱ.Checked = False
                ' Both radios end up disabled whenever neither Ⅰ nor Ⅱ can be chosen, which
                ' includes the case where the box is unchecked.
                .rdo特別管理加算Ⅰ.Enabled = False
                .rdo特別管理加算Ⅱ.Enabled = .rdo特別管理加算Ⅰ.Enabled
            End If
            .chk緊急時訪問_夜朝加算.Checked = ("2" = Mid(s13.有無_緊急時夜朝加算, 1, 1))
            ' The first-visit box depends on the stored flag, the eligible office list and this
            ' schedule's office.
            .chk初回加算.Checked = Me.check初回加算_初期表示(s13.有無_初回加算, m初回加算事業所リスト, s13.FK_事業所)
            ' First visit and discharge guidance are exclusive, so discharge guidance is shown
            ' only when first visit is off.
            .chk退院時共同指導加算.Checked = Not (.chk初回加算.Checked) AndAlso Me.請求_利用者情報._p予定または実績_月単位情報DBデータ._pIs退院時共同指導加算を算定中
            ' IIf evaluates both branches. The guidance date is shown only when the slot has an
            ' office in the month's plan or actual data.
            .date退院時共同指導加算1回目_指導日._My日付 = IIf(Me.請求_利用者情報._p予定または実績_月単位情報DBデータ._p退院時共同指導加算_FK_事業所_1回目 <> "", Me.請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_摘要_指導日_1回目, Nothing)
            .date退院時共同指導加算2回目_指導日._My日付 = IIf(Me.請求_利用者情報._p予定または実績_月単位情報DBデータ._p退院時共同指導加算_FK_事業所_2回目 <> "", Me.請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_摘要_指導日_2回目, Nothing)
            ' Each slot box reflects only whether the month's data names an office for that slot,
            ' whichever office it is.
            .chk退院時共同指導加算_1回目.Checked = (Me.請求_利用者情報._p予定または実績_月単位情報DBデータ._p退院時共同指導加算_FK_事業所_1回目 <> "")
            .chk退院時共同指導加算_2回目.Checked = (Me.請求_利用者情報._p予定または実績_月単位情報DBデータ._p退院時共同指導加算_FK_事業所_2回目 <> "")
            ' Checked when the stored coordination flag converts to 2 by fc.ToInt.
            .chk看護介護職員連携加算.Checked = (2 = fc.ToInt(s13.有無_介護連携強化加算, False))
            '
            '  デフォルトセット以降に行う
            '
            If "" <> s13.FK_事業所 Then
                ' These run after the boxes above are set because they can overwrite the
                ' first-visit and discharge guidance boxes from the office's existing schedules.
                Me.s_set介護職員連携強化加算_デフォルト値()
                Me.s_set退院時共同指導加算_デフォルト値()
            End If
            ' Qualification codes 0, 1 and 2 map to list positions 1, 2 and 3. An empty or other
            ' value leaves nothing selected.
            .cmb資格者区分.SelectedIndex = -1
            If "" = s13.資格者区分 Then
            ElseIf 0 = fc.ToInt(s13.資格者区分, False) Then
                .cmb資格者区分.SelectedIndex = 1
            ElseIf 1 = fc.ToInt(s13.資格者区分, False) Then
                .cmb資格者区分.SelectedIndex = 2
            ElseIf 2 = fc.ToInt(s13.資格者区分, False) Then
                .cmb資格者区分.SelectedIndex = 3
            End If
            '
            canTeam = False
            ' Terminal care is offered only on the actual-results tab, and only while no office
            ' holds terminal care in the month's actual data.
            If Run.MajorNo = en.タブボタン_番号.実績管理 Then
                ' The actual-data month record decides this. It is offered only while no office
                ' holds terminal care there.
                If "" = Me.請求_利用者情報.DB月単位情報_実績.ターミナルケア算定_FK_事業所 Then
                    canTeam = True
                End If
            End If
            ' When the panel is hidden, the required-date check for terminal care in
            ' InvokeScreen2Data is skipped, because that check tests the box's Visible.
            .panelターミナルケア.Visible = canTeam
            .date死亡日._My日付 = s13.死亡日
            .chkターミナルケア.Checked = ("2" = Mid(s13.有無_ターミナルケア, 1, 1))
            ' For the company's own users the rehab-over-2 override is hidden. For others it is
            ' enabled only for qualification code 2.
            If Me.請求_利用者情報.保険証情報.Is自社の利用者 Then
                .chkリハビリ2超.Visible = False
            Else
                ' This matches the handler, which enables the box only when the selected
                ' qualification converts to 2.
                .chkリハビリ2超.Enabled = 2 = fc.ToInt(s13.資格者区分, False)
                .chkリハビリ2超.Checked = "2" = Mid(s13.有無_強制でリハビリ2超, 1, 1)
                .chkリハビリ2超.Visible = True
            End If
            '----------------
            '看護系加算のデフォルト設定
            Me.s_set看護系加算のデフォルト設定()
            '------------------------------------共通
            Me.初期表示_共通(Me.m提供票日付リスト)
            '----------------------------------
            mIsScreen2Dataの処理中 = False
            ' The flag must be cleared first, or InvokeScreen2Data would return at its guard
            ' without writing the controls into the schedule.
            Me.InvokeScreen2Data()
            ' The tooltip is rebuilt after the recalculation because that recalculation can change
            ' the slot designations.
            Me.s_set退院時共同指導加算_ツールチップ()
        End With
        ' Refreshes the office list after the first display has finished.
        m事業所リスト.RefreshJigyosyoList()
    End Sub
#End Region

#Region " 初期表示引数　jjV2 指定時 	 "
    ''' <summary>
    ''' Runs when an office is chosen. It reloads the office's default settings for the billing
    ''' month, moves or drops the one-office-per-month designations to match the new office, and
    ''' then reapplies the add-on defaults.
    ''' </summary>
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
        ' Ignored while the screen is writing data. This means Is2段階目の処理 below is always False.
        If Me.mIsScreen2Dataの処理中 Then Exit Sub
        Dim s13 As c月間スケジュール13_訪問看護 = Me.mData.スケジュールデータ
        Dim Is2段階目の処理 As Boolean
        ' The first day of the billing month is turned into a year-month integer, so the office
        ' settings effective for that month are the ones read below.
        Dim ymdInteger As Integer = fc.d日付関係.西暦YM_Int(Me.請求_利用者情報.請求年月_月初)
        '
        Me.m選択済み_FK_事業所 = jjV2.PK_サービス事業者
        '事業所デフォルト値
        Me.m緊急時訪問看護加算_デフォルト値 = jjV2.f_Get事象優先_事業所体制_訪問看護_緊急時加算(s13.intサービス種類, ymdInteger)
        Me.m特別管理体制_デフォルト値 = jjV2.f_Get事象優先_事業所体制_訪問看護_特別管理加算(s13.intサービス種類, ymdInteger)
        '同月内で、他事業所で算定済み
        Me.m特別管理加算区分_設定済み値 = s13.指定済み_特別管理加算_区分
        Is2段階目の処理 = Me.mIsScreen2Dataの処理中
        ' Suppressed so that the emergency box changes below do not enter the change handler.
        Me.mIsScreen2Dataの処理中 = True
        '同一時間帯以外のスケジュールあり
        If クライアントForm.chk緊急時訪問加算.Checked Then
            ' When other schedules exist, the emergency check survives only if the new office is
            ' the designated holder. Otherwise the new office takes the designation.
            If f_Is同一時間帯以外のスケジュールあり(データ_週間or月間, Me.mData.スケジュールデータ, Me.請求_利用者情報.DB週間プラン_リスト, Me.請求_利用者情報._p予定または実績_月間DBデータ_リスト, Me.画面_dateカレンダー._My選択日リスト) Then
                ' Example: other schedules exist, the month's emergency holder is office A and
                ' office B is now chosen, so the box is unchecked.
                If jjV2.PK_サービス事業者 <> s13.指定済み_緊急時訪問加算_FK_事業所 Then
                    クライアントForm.chk緊急時訪問加算.Checked = False
                End If
            Else
                ' With no other schedules in the month, the new office simply takes the emergency
                ' designation.
                s13.指定済み_緊急時訪問加算_FK_事業所 = jjV2.PK_サービス事業者
            End If
        Else
            ' An unchecked box is checked again when the newly chosen office is already the
            ' month's holder.
            If jjV2.PK_サービス事業者 = s13.指定済み_緊急時訪問加算_FK_事業所 Then
                クライアントForm.chk緊急時訪問加算.Checked = True
            End If
        End If
        If クライアントForm.chk特別管理加算.Checked Then
            If f_Is同一時間帯以外のスケジュールあり(データ_週間or月間, Me.mData.スケジュールデータ, Me.請求_利用者情報.DB週間プラン_リスト, Me.請求_利用者情報._p予定または実績_月間DBデータ_リスト, Me.画面_dateカレンダー._My選択日リスト) Then
                ' Same rule as emergency visits. Dropping the add-on here also clears both
                ' category radios.
                If jjV2.PK_サービス事業者 <> s13.指定済み_特別管理加算_FK_事業所 Then
                    クライアントForm.chk特別管理加算.Checked = False
                    クライアントForm.rdo特別管理加算Ⅰ.Checked = False
                    クライアントForm.rdo特別管理加算Ⅱ.Checked = False
                End If
            Else
                ' With no other schedules, the new office takes the special management
                ' designation.
                s13.指定済み_特別管理加算_FK_事業所 = jjV2.PK_サービス事業者
            End If
        Else
            If jjV2.PK_サービス事業者 = s13.指定済み_特別管理加算_FK_事業所 Then
                ' It is restored only when the month's designated category converts to 2 or more
                ' (Ⅰ or Ⅱ).
                If 2 <= fc.ToInt(s13.指定済み_特別管理加算_区分, False) Then
                    クライアントForm.chk特別管理加算.Checked = True
                End If
            End If
        End If
        '初回加算
        クライアントForm.chk初回加算.Checked = Me.check初回加算_事業所変更時(クライアントForm.chk初回加算.Checked, m初回加算事業所リスト, s13.FK_事業所)
        ' An office whose terminal care setting is below 2 cannot claim it, so the check and the
        ' death date are cleared.
        If 2 > fc.ToInt(jjV2.f_Get事象優先_事業所体制_訪問看護_ターミナルケア体制(s13.intサービス種類, ymdInteger), False) Then
            クライアントForm.chkターミナルケア.Checked = False
            クライアントForm.date死亡日._My日付 = Nothing
        End If
        ' Any office emergency setting other than 2 forces the box off. This runs while
        ' suppression is still on, so no handler runs for it.
        If 2 <> fc.ToInt(m緊急時訪問看護加算_デフォルト値, False) Then
            クライアントForm.chk緊急時訪問加算.Checked = False
        End If
        ' Keeps the designation with the new office while checked. If the new office held it but
        ' the box is now off, it is released.
        If クライアントForm.chk緊急時訪問加算.Checked AndAlso (s13.指定済み_緊急時訪問加算_FK_事業所 = "" OrElse jjV2.PK_サービス事業者 = s13.指定済み_緊急時訪問加算_FK_事業所) Then
            '指定済み事業所をセット
            s13.指定済み_緊急時訪問加算_FK_事業所 = jjV2.PK_サービス事業者
        ElseIf jjV2.PK_サービス事業者 = s13.指定済み_緊急時訪問加算_FK_事業所 Then
            ' Clearing the designation lets another office claim the add-on later in the month.
            s13.指定済み_緊急時訪問加算_FK_事業所 = "" '一旦条件を満たさなくしておく
        End If
        ' The flag is restored here, before the special management steps, so the checkbox changes
        ' below raise the change handler normally.
        Me.mIsScreen2Dataの処理中 = Is2段階目の処理
        ' Special management needs an office setting of 2 or more. Releasing the designation also
        ' clears its category.
        If 2 > fc.ToInt(m特別管理体制_デフォルト値, False) Then
            クライアントForm.chk特別管理加算.Checked = False
        End If
        ' Example: the designation is empty and the box is still checked, so the new office
        ' becomes the holder.
        If クライアントForm.chk特別管理加算.Checked AndAlso (s13.指定済み_特別管理加算_FK_事業所 = "" OrElse jjV2.PK_サービス事業者 = s13.指定済み_特別管理加算_FK_事業所) Then
            '指定済み事業所をセット
            s13.指定済み_特別管理加算_FK_事業所 = jjV2.PK_サービス事業者
        ElseIf jjV2.PK_サービス事業者 = s13.指定済み_特別管理加算_FK_事業所 Then
            ' The category is cleared together with the office, so no category is left without a
            ' holder.
            s13.指定済み_特別管理加算_FK_事業所 = "" '一旦条件を満たさなくしておく
            s13.指定済み_特別管理加算_区分 = ""
        End If
        ' Defaults are reapplied after the designations are settled, so they read the updated s13.
        s_set看護系加算のデフォルト設定()
        '事業所が異なったら「介護職員連携強化加算のチェックを制御する」
        Me.s_set介護職員連携強化加算_デフォルト値()
        ' Restores the discharge guidance slots and refreshes their tooltip for the new office.
        Me.s_set退院時共同指導加算_デフォルト値()
        '-----------------------------------
        s13 = Nothing
    End Sub
#End Region

#Region "InvokeScreen2Data"
    ''' <summary>
    ''' Copies every control state into the working schedule s13, applies the one-office-per-month
    ''' rules for the category that raised the event, rebuilds the schedule, and then checks the
    ''' required dates. It runs once per user change and returns True in every path.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        ' Re-entrancy guard. Control writes made below raise change events, and those return here
        ' immediately instead of recursing.
        If Me.mIsScreen2Dataの処理中 Then
            Return True
        Else
            Me.mIsScreen2Dataの処理中 = True
        End If
        'フィールド書き込み
        MyBase.InvokeScreen2Data()
        Dim tmp開始時間HM As String = ""
        Dim tmp終了時間HM As String = ""
        Dim s12 As String = ""
        Dim err仮 As String = ""
        Dim s13 As c月間スケジュール13_訪問看護 = Me.mData.スケジュールデータ
        Dim ctlValue的 As String = ""
        ' Each value starts at its "off" code, so any box that is not checked stores the off
        ' value.
        Dim setValue的 As String = "1.非該当"
        Dim setValue的特別管理 As String = "1.なし"
        Dim setValue的2 As String = "1.非該当"
        Dim setValue的ターミナル As String = "1.非該当"
        Dim setDate死亡日 As Date
        Dim 有無_二人訪問_at_非該当 As String = "1.非該当"
        Dim 有無_二人訪問_30分未満_at_非該当 As String = "1.非該当"
        Dim 有無_1時間30分以上_at_非該当 As String = "1.非該当"
        ' The designations start from their current values, so a category that did not raise the
        ' event is written back unchanged.
        Dim set緊急時訪問看護_事業所 As String = s13.指定済み_緊急時訪問加算_FK_事業所
        Dim set特別管理加算_事業所 As String = s13.指定済み_特別管理加算_FK_事業所
        Dim setターミナルケア_事業所 As String = s13.指定済み_ターミナルケア加算_FK_事業所
        ' This schedule's office, used to claim or release each designation.
        Dim there_is_FK_事業所 As String = s13.FK_事業所
        Dim set出席日 As Date
        Dim setDate退院時共同指導加算1回目_指導日 As Date
        Dim setDate退院時共同指導加算2回目_指導日 As Date
        Dim 値_チェックフラグす As Integer = 0
        Dim setValue予防 As String = "1.非該当"
        Dim ctlValue事業所 As String = ""
        Dim set有無_初回加算 As String = "1.なし"
        Dim set有無_ターミナルケア加算 As String = "1.なし"
        Dim set介護連携 As String = "1.なし"
        With Me.クライアントForm
            '
            .btnOK.Enabled = False
            '資格者区分
            If Not (.cmb資格者区分.SelectedItem Is Nothing) Then
                ' The selected item's text is stored as the qualification category. With nothing
                ' selected it stays empty.
                ctlValue的 = .cmb資格者区分.SelectedItem
            End If
            '緊急時訪問看護____________________________________
            If Not (Me.mCtl_chk緊急時加算 Is Nothing) Then
                '全体で１ヶ所（チェック時）
                If .chk緊急時訪問加算.Checked Then
                    ' Example: no holder and this office A, so A becomes the holder. If B is the
                    ' holder and this office is A, the box is unchecked.
                    If set緊急時訪問看護_事業所 = "" Then
                        set緊急時訪問看護_事業所 = there_is_FK_事業所
                    Else
                        If set緊急時訪問看護_事業所 = there_is_FK_事業所 Then
                        Else
                            ' The handler skips its work for this nested event because the flag is
                            ' set; it only refreshes enablement.
                            .chk緊急時訪問加算.Checked = False
                        End If
                    End If
                Else
                    '「１つきり制限」を解除
                    If set緊急時訪問看護_事業所 = there_is_FK_事業所 Then
                        set緊急時訪問看護_事業所 = ""
                    End If
                End If
            End If
            ' The add-on is stored as applicable only once an office is chosen.
            If .chk緊急時訪問加算.Checked And (mData.スケジュールデータ.FK_事業所 <> "") Then
                setValue的 = "2.該当"
            End If
            '特別管理加算____________________________________
            If Not (Me.mCtl_chk特別管理加算 Is Nothing) Then
                '全体で１ヶ所（チェック時）
                If .chk特別管理加算.Checked Then
                    If set特別管理加算_事業所 = "" Then
                        set特別管理加算_事業所 = there_is_FK_事業所
                    Else
                        If set特別管理加算_事業所 = there_is_FK_事業所 Then
                        Else
                            .chk特別管理加算.Checked = False
                        End If
                    End If
                Else
                    '「１つきり制限」を解除
                    If set特別管理加算_事業所 = there_is_FK_事業所 Then
                        set特別管理加算_事業所 = ""
                    End If
                End If
            End If
            ' Without an office the category stays "1.なし" even if the box is checked.
            If .chk特別管理加算.Checked And (mData.スケジュールデータ.FK_事業所 <> "") Then
                If .rdo特別管理加算Ⅰ.Checked Then
                    setValue的特別管理 = "2.Ⅰ"
                ElseIf .rdo特別管理加算Ⅱ.Checked Then
                    setValue的特別管理 = "3.Ⅱ"
                Else
                    ' Checked without either radio selected stores an empty category rather than
                    ' "1.なし".
                    setValue的特別管理 = ""
                End If
            End If
            'ターミナルケア____________________________________
            If Not (Me.mCtl_chkターミナル Is Nothing) Then
                '全体で１ヶ所
                If .chkターミナルケア.Checked Then
                    ' Terminal care uses the same claim-or-uncheck rule against its own designated
                    ' office.
                    If setターミナルケア_事業所 = "" Then
                        setターミナルケア_事業所 = there_is_FK_事業所
                    Else
                        If setターミナルケア_事業所 = there_is_FK_事業所 Then
                        Else
                            .chkターミナルケア.Checked = False
                        End If
                    End If
                Else
                    '「１つきり制限」を解除
                    If setターミナルケア_事業所 = there_is_FK_事業所 Then
                        setターミナルケア_事業所 = ""
                    End If
                End If
            End If
            ' Unchecking terminal care also empties the death date, so a stale date is not stored.
            If .chkターミナルケア.Checked Then
                setValue的ターミナル = "2.該当"
            Else
                .date死亡日._My日付 = Nothing
            End If
            setDate死亡日 = .date死亡日._My日付
            ' The start time is read only when the text parses as a time. Otherwise tmp開始時間HM
            ' stays empty and the night/early box keeps its state.
            If IsDate(.time開始時間.Text) Then
                tmp開始時間HM = Me.画面_text開始時間.Text
                Dim flag夜間対応型_at_夜 As Boolean = False
                '
                If .chk緊急時訪問加算.Checked Then
                    ' Plain string comparison, so it relies on zero-padded HH:MM text. For
                    ' example, "07:59" and "18:00" count as night or early morning, while "12:00"
                    ' does not.
                    If "08:00" > tmp開始時間HM OrElse "18:00" <= tmp開始時間HM Then
                        flag夜間対応型_at_夜 = True
                    End If
                End If
                If flag夜間対応型_at_夜 Then
                    ' The night/early box is enabled only for an emergency visit that starts
                    ' before 08:00 or at 18:00 or later.
                    .chk緊急時訪問_夜朝加算.Enabled = True
                    If .chk緊急時訪問_夜朝加算.Checked Then
                        setValue的2 = "2.該当"
                    End If
                Else
                    ' Outside those hours the night/early box is disabled. setValue的2 stays
                    ' "1.非該当", so the stored flag is cleared even if the box still shows a check.
                    .chk緊急時訪問_夜朝加算.Enabled = False
                End If
            End If
            ' An end time that cannot be parsed leaves tmp終了時間HM empty.
            If IsDate(.time終了時間.Text) Then
                tmp終了時間HM = Me.画面_text終了時間.Text
            End If
            '複数名訪問
            If .radio複数名訪問_30分未満.Checked Then
                有無_二人訪問_at_非該当 = "2.該当"
                有無_二人訪問_30分未満_at_非該当 = "2.該当"
            ' The 30-minutes-or-more radio marks a two-person visit and clears the under-30 flag.
            ' The none radio leaves both at "1.非該当".
            ElseIf .radio複数名訪問_30分以上.Checked Then
                有無_二人訪問_at_非該当 = "2.該当"
                有無_二人訪問_30分未満_at_非該当 = "1.非該当"
            End If
            '１時間30分以上
            If .chk1時間30分以上.Checked Then
                有無_1時間30分以上_at_非該当 = "2.該当"
            End If
            ' First visit is stored as "2.あり" when checked and "1.なし" otherwise.
            If .chk初回加算.Checked Then
                set有無_初回加算 = "2.あり"
            End If
            If Not (mCtl_chk退院時共同 Is Nothing) Then
                If .chk退院時共同指導加算.Checked Then
                Else
                End If
            End If
            '2009.02	計算が退院時の月に一度しか加算されないため、重複を避ける
            Dim s12_at確認用 As c月間スケジュール13_訪問看護 = Me.mData.スケジュールデータ
            ' Clearing the whole discharge guidance add-on clears a per-slot box only where this
            ' office holds that slot. Slots held by other offices keep their state.
            If Not .chk退院時共同指導加算.Checked Then
                If s12_at確認用.FK_事業所 = s12_at確認用.指定済み_退院時共同指導加算_FK_事業所_1回目 Then
                    .chk退院時共同指導加算_1回目.Checked = False
                End If
                If s12_at確認用.FK_事業所 = s12_at確認用.指定済み_退院時共同指導加算_FK_事業所_2回目 Then
                    .chk退院時共同指導加算_2回目.Checked = False
                End If
            End If
            '看護職員介護等連携加算
            If .chk看護介護職員連携加算.Checked Then
                ' The coordination flag and the attendance date are handled together. An unchecked
                ' box stores the default date and empties the date control.
                set介護連携 = "2.あり"
            End If
            If .chk看護介護職員連携加算.Checked Then
                set出席日 = .date出席日._My日付
            Else
                .date出席日._My日付 = Nothing
            End If
            'リハビリ２超
            If .chkリハビリ2超.Checked Then
                ' The forced rehab-over-2 flag follows the box, which is enabled only for
                ' qualification code 2.
                setValue予防 = "2.該当"
            End If
        End With
        '
        s13.資格者区分 = ctlValue的
        s13.有無_二人訪問 = 有無_二人訪問_at_非該当
        s13.有無_二人訪問_30分未満 = 有無_二人訪問_30分未満_at_非該当 '30分未満の場合しか
        s13.有無_時間延長 = 有無_1時間30分以上_at_非該当
        s13.有無_緊急時訪問看護 = setValue的
        ' The same category value is also written as the designated category a few lines below.
        s13.特別管理加算区分 = setValue的特別管理
        s13.有無_緊急時夜朝加算 = setValue的2
        s13.有無_強制でリハビリ2超 = setValue予防
        ' These hold the holder offices after the claim or release logic above.
        s13.指定済み_緊急時訪問加算_FK_事業所 = set緊急時訪問看護_事業所
        s13.指定済み_特別管理加算_FK_事業所 = set特別管理加算_事業所
        s13.指定済み_特別管理加算_区分 = setValue的特別管理
        ' Discharge guidance slots are written only once an office is chosen. A slot held by a
        ' different office or service type is left as it is, whether the box is checked or not.
        If "" <> s13.FK_事業所 Then
            If クライアントForm.chk退院時共同指導加算_1回目.Checked Then
                ' Example: slot 1 is held by office B for the same service type and this office is
                ' A, so the slot is left as it is. An empty slot, or one already held by A, takes
                ' A's office, service type and guidance date.
                If "" <> s13.指定済み_退院時共同指導加算_FK_事業所_1回目 AndAlso (s13.intサービス種類 <> s13.指定済み_退院時共同指導加算_サービス種類_1回目 OrElse s13.FK_事業所 <> s13.指定済み_退院時共同指導加算_FK_事業所_1回目) Then
                    '他事業所で指定済み
                Else
                    s13.指定済み_退院時共同指導加算_サービス種類_1回目 = Me.mData.スケジュールデータ.intサービス種類
                    s13.指定済み_退院時共同指導加算_FK_事業所_1回目 = s13.FK_事業所
                    s13.摘要_指導加算_指導日_1回目 = クライアントForm.date退院時共同指導加算1回目_指導日._My日付
                End If
            Else
                If "" <> s13.指定済み_退院時共同指導加算_FK_事業所_1回目 AndAlso (s13.intサービス種類 <> s13.指定済み_退院時共同指導加算_サービス種類_1回目 OrElse s13.FK_事業所 <> s13.指定済み_退院時共同指導加算_FK_事業所_1回目) Then
                    '他事業所で指定済み
                Else
                    '消去処理
                    s13.指定済み_退院時共同指導加算_サービス種類_1回目 = 0
                    s13.指定済み_退院時共同指導加算_FK_事業所_1回目 = ""
                    s13.摘要_指導加算_指導日_1回目 = Nothing
                End If
            End If
            If クライアントForm.chk退院時共同指導加算_2回目.Checked Then
                If "" <> s13.指定済み_退院時共同指導加算_FK_事業所_2回目 AndAlso (s13.intサービス種類 <> s13.指定済み_退院時共同指導加算_サービス種類_2回目 OrElse s13.FK_事業所 <> s13.指定済み_退院時共同指導加算_FK_事業所_2回目) Then
                    '他事業所で指定済み
                Else
                    s13.指定済み_退院時共同指導加算_サービス種類_2回目 = Me.mData.スケジュールデータ.intサービス種類
                    s13.指定済み_退院時共同指導加算_FK_事業所_2回目 = s13.FK_事業所
                    s13.摘要_指導加算_指導日_2回目 = クライアントForm.date退院時共同指導加算2回目_指導日._My日付
                End If
            Else
                If "" <> s13.指定済み_退院時共同指導加算_FK_事業所_2回目 AndAlso (s13.intサービス種類 <> s13.指定済み_退院時共同指導加算_サービス種類_2回目 OrElse s13.FK_事業所 <> s13.指定済み_退院時共同指導加算_FK_事業所_2回目) Then
                    '他事業所で指定済み
                Else
                    '消去処理
                    s13.指定済み_退院時共同指導加算_サービス種類_2回目 = 0
                    s13.指定済み_退院時共同指導加算_FK_事業所_2回目 = ""
                    s13.摘要_指導加算_指導日_2回目 = Nothing
                End If
            End If
        End If
        ' The tooltip is rebuilt here from the slots just written.
        Me.s_set退院時共同指導加算_ツールチップ()
        ' Terminal care's holder and the other single flags are written after the slots.
        s13.指定済み_ターミナルケア加算_FK_事業所 = setターミナルケア_事業所
        s13.有無_初回加算 = set有無_初回加算
        s13.有無_介護連携強化加算 = set介護連携
        s13.摘要_連携加算_出席日 = set出席日
        s13.有無_ターミナルケア = setValue的ターミナル
        s13.死亡日 = setDate死亡日
        s13.サービスコード = ctlValue事業所
        s12 = ""
        If s12 <> "" Then
            s13.ErrMsg = s12
            Call s_setエラーステータス(s12)
        Else
            ' mData now holds the rebuilt schedule, but s13 still refers to the object written
            ' above. The checks below read the slot designations and flags from s13 and the dates
            ' from the rebuilt s_at確認.
            mData.スケジュールデータ = Me.クライアントForm_スケジュール再作成と単位数計算()
            Dim s_at確認 As c月間スケジュール13_訪問看護 = Me.mData.スケジュールデータ
            ' The required-date checks apply only to the company's own offices for this service
            ' type. Each failure disables OK through s_setエラーステータス.
            If s_at確認.FK_事業所 <> "" AndAlso mCashManager.mJisyaJoho.Is自社_サービス提供事業所(s_at確認.intサービス種類, s_at確認.FK_事業所) Then
                '退院時共同指導加算
                If クライアントForm.chk退院時共同指導加算.Checked Then
                    If クライアントForm.chk退院時共同指導加算_1回目.Checked AndAlso s13.指定済み_退院時共同指導加算_サービス種類_1回目 = s_at確認.intサービス種類 AndAlso s13.指定済み_退院時共同指導加算_FK_事業所_1回目 = s_at確認.FK_事業所 Then
                        ' The guidance date is required only when this office holds the slot for
                        ' this service type.
                        If mAdo.isNullDate(s_at確認.摘要_指導加算_指導日_1回目) Then
                            Call s_setエラーステータス("退院時共同指導加算(１回目)の指導実施年月日を指定してください。")
                        End If
                    End If
                    If クライアントForm.chk退院時共同指導加算_2回目.Checked AndAlso s13.指定済み_退院時共同指導加算_サービス種類_2回目 = s_at確認.intサービス種類 AndAlso s13.指定済み_退院時共同指導加算_FK_事業所_2回目 = s_at確認.FK_事業所 Then
                        If mAdo.isNullDate(s_at確認.摘要_指導加算_指導日_2回目) Then
                            Call s_setエラーステータス("退院時共同指導加算(２回目)の指導実施年月日を指定してください。")
                        End If
                    End If
                End If
                '看護職員介護等連携加算
                If 2 <= fc.ToInt(s13.有無_介護連携強化加算, False) Then
                    If mAdo.isNullDate(s_at確認.摘要_連携加算_出席日) Then
                        Call s_setエラーステータス("介護連携強化加算の会議等出席日を指定してください。")
                    End If
                End If
                ' The death date is required only when terminal care is visible and its flag
                ' converts to 2 or more.
                If クライアントForm.chkターミナルケア.Visible = True AndAlso 2 <= fc.ToInt(s13.有無_ターミナルケア, False) Then
                    If mAdo.isNullDate(s_at確認.死亡日) Then
                        Call s_setエラーステータス("ターミナルケア加算の死亡日を指定してください。")
                    End If
                End If
            End If
        End If
        s13 = Nothing
        '
        Me.mIsScreen2Dataの処理中 = False
        Return True
    End Function
    ''' <summary>
    ''' Blanks the unit count and title and disables OK, so an entry with an error cannot be
    ''' confirmed.
    ''' </summary>
    Private Sub s_setエラーステータス(ByVal iMsg As String)
        ' The message label receives the text, and the unit count and title are blanked.
        With Me.クライアントForm
            .lblMsg.Text = iMsg '単位数メッセージ
            .lbl単位数.Text = "" '単位数
            タイトル_サービスコードと名称 = "" 'タイトルラベルに名称を表示
            .picタイトル.Refresh()
            ' The OK button stays disabled until code elsewhere enables it again.
            .btnOK.Enabled = False
        End With
    End Sub


#End Region

#Region "クライアント_Value_Changed"


    ''' <summary>
    ''' Central change handler for every control wired in AddHandler_Sub. The mCtl_* fields are
    ''' cleared before and after each run, so InvokeScreen2Data applies the one-office-per-month
    ''' logic only to the category whose control raised this event.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        ' While suppression is on, the handler does nothing except the enablement refresh at its
        ' end.
        If Not Me.mIsScreen2Dataの処理中 Then
            '-------------------------------------------------------------
            Me.mCtl_chk緊急時加算 = Nothing
            Me.mCtl_chk特別管理加算 = Nothing
            Me.mCtl_chk退院時共同 = Nothing
            Me.mCtl_chkターミナル = Nothing '542	2011秋
            '-------------------------------------------------------------
            '	一月に一回制限と他の指定状況を確認するためのフラグ
            '-------------------------------------------------------------
            Dim flag同時間帯に既にスケジュールあり As Boolean
            ' Computed once per event and shared by the emergency and special management checks
            ' below. When it is False, this schedule simply takes the designation for its own
            ' office.
            flag同時間帯に既にスケジュールあり = f_Is同一時間帯以外のスケジュールあり(データ_週間or月間, Me.mData.スケジュールデータ, Me.請求_利用者情報.DB週間プラン_リスト, Me.請求_利用者情報._p予定または実績_月間DBデータ_リスト, Me.画面_dateカレンダー._My選択日リスト)
            '--------------------------------------------------------
            With Me.クライアントForm
                'チェックボックス///////////////////////////////////////////
                If TypeOf sender Is CheckBox Then
                    ' Only the CheckBox branch applies the single-holder checks and the
                    ' exclusions. Each check tests which box raised the event.
                    Dim chk As CheckBox = DirectCast(sender, CheckBox)
                    Dim s13 As c月間スケジュール13_訪問看護 = mData.スケジュールデータ
                    '___________________________
                    '緊急時訪問
                    '___________________________
                    If chk.Equals(.chk緊急時訪問加算) AndAlso .chk緊急時訪問加算.Checked Then
                        Dim jj_event As cCashJigyosyo
                        Dim s13_at外 As String
                        ' Other schedules exist, so ask the monthly unit data which office already
                        ' holds the emergency add-on. A different office makes the check invalid.
                        If flag同時間帯に既にスケジュールあり Then
                            ' Looks up which office holds emergency visit for this service type in
                            ' the month's plan or actual data.
                            s13_at外 = Me.請求_利用者情報._p予定または実績_月単位情報DBデータ._p緊急時訪問看護加算_FK_事業所(s13.intサービス種類)
                            ' An empty holder or this schedule's own office lets the check stand.
                            If "" <> s13_at外 AndAlso s13_at外 <> s13.FK_事業所 Then
                                jj_event = mCashManager.Get_サービス事業所情報_PK_Key(s13_at外)
                                MsgBox("緊急時訪問加算は、同一月内で１ヵ所しか指定できません。" & vbCr & "(指定済み事業所【" & jj_event.GetKobetuMeisyo(fc.ToInt(s13.サービス種類, False)) & "】)")
                                ' Setting Checked to False raises CheckedChanged again. That
                                ' nested call, with the box now unchecked, is what runs
                                ' InvokeScreen2Data; the Exit Sub below skips it for this outer
                                ' call.
                                .chk緊急時訪問加算.Checked = False
                                Exit Sub
                            End If
                        Else
                            ' With no other schedules, this office is made the holder at once, so
                            ' InvokeScreen2Data keeps the box checked.
                            s13.指定済み_緊急時訪問加算_FK_事業所 = s13.FK_事業所
                        End If
                        ' The warning does not undo the check; the user may set a value that
                        ' differs from the office setting.
                        If "2" <> Mid(Me.m緊急時訪問看護加算_デフォルト値, 1, 1) AndAlso "" <> mData.スケジュールデータ.FK_事業所 Then
                            Me.ShowMsg("事業所情報の「緊急時訪問看護加算(" & Me.m緊急時訪問看護加算_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                    ' Marks emergency as this event's category whether the box was checked or
                    ' unchecked, so InvokeScreen2Data can also release the holder.
                    If chk.Equals(.chk緊急時訪問加算) Then
                        Me.mCtl_chk緊急時加算 = chk
                    End If
                    s13 = Nothing
                    Dim s13_06A As c月間スケジュール13_訪問看護 = mData.スケジュールデータ
                    '__________________
                    '特別管理加算
                    '__________________
                    If chk.Equals(.chk特別管理加算) Then
                        ' Checking special management follows the emergency rule. Unchecking
                        ' clears and disables both radios.
                        If .chk特別管理加算.Checked Then
                            Dim jj_event As cCashJigyosyo
                            Dim s13_at外 As String
                            ' Same rule as emergency visits. When this office is the holder,
                            ' re-enable the radios and restore the category it already set: 2 for
                            ' Ⅰ, 3 for Ⅱ.
                            If flag同時間帯に既にスケジュールあり Then
                                s13_at外 = Me.請求_利用者情報._p予定または実績_月単位情報DBデータ._p特別管理加算_FK_事業所(s13_06A.intサービス種類)
                                ' A holder that is neither empty nor this office rejects the
                                ' check.
                                If "" <> s13_at外 AndAlso s13_at外 <> s13_06A.FK_事業所 Then
                                    jj_event = mCashManager.Get_サービス事業所情報_PK_Key(s13_at外)
                                    MsgBox("特別管理加算は、同一月内で１ヵ所しか指定できません。" & vbCr & "(指定済み事業所【" & jj_event.GetKobetuMeisyo(fc.ToInt(s13_06A.サービス種類, False)) & "】)")
                                    ' As with emergency visits, unchecking here re-enters this
                                    ' handler, and that nested call refreshes the data.
                                    .chk特別管理加算.Checked = False
                                    Exit Sub
                                Else
                                    ' The radios are re-enabled only on this path, where other
                                    ' schedules exist and this office may hold the add-on.
                                    .rdo特別管理加算Ⅰ.Enabled = True
                                    .rdo特別管理加算Ⅱ.Enabled = True
                                    If (s13_06A.指定済み_特別管理加算_FK_事業所 <> "") AndAlso (s13_06A.指定済み_特別管理加算_FK_事業所 = s13_06A.FK_事業所) Then
                                        ' Category 2 restores Ⅰ and category 3 restores Ⅱ. Any
                                        ' other value leaves both radios as they were.
                                        If 2 = fc.ToInt(Me.m特別管理加算区分_設定済み値, False) Then
                                            .rdo特別管理加算Ⅰ.Checked = True
                                        ElseIf 3 = fc.ToInt(Me.m特別管理加算区分_設定済み値, False) Then
                                            .rdo特別管理加算Ⅱ.Checked = True
                                        End If
                                    End If
                                End If
                            Else
                                ' With no other schedules, this office becomes the holder, but the
                                ' radios are not enabled on this path.
                                s13_06A.指定済み_特別管理加算_FK_事業所 = s13_06A.FK_事業所
                            End If
                            If "2" <> Mid(Me.m特別管理体制_デフォルト値, 1, 1) AndAlso "" <> mData.スケジュールデータ.FK_事業所 Then
                                Me.ShowMsg("事業所情報の「特別管理体制(" & Me.m特別管理体制_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                            End If
                        Else
                            ' Each radio that actually changes raises its own nested run of this
                            ' handler before the outer run continues.
                            .rdo特別管理加算Ⅰ.Checked = False
                            .rdo特別管理加算Ⅰ.Enabled = False
                            .rdo特別管理加算Ⅱ.Checked = False
                            .rdo特別管理加算Ⅱ.Enabled = False
                        End If
                    End If
                    ' Marks special management as the category for InvokeScreen2Data after any
                    ' nested runs have cleared the fields.
                    If chk.Equals(.chk特別管理加算) Then
                        Me.mCtl_chk特別管理加算 = chk
                    End If
                    s13_06A = Nothing
                    Dim s13_06B As c月間スケジュール13_訪問看護 = mData.スケジュールデータ
                    '_______________________________
                    '退院時共同指導加算
                    '_______________________________
                    If chk.Equals(.chk退院時共同指導加算) AndAlso .chk退院時共同指導加算.Checked Then
                        If .chk初回加算.Checked Then
                            MsgBox("初回加算と、退院時共同指導加算は、同一月内に両方は算定できません。")
                            .chk退院時共同指導加算.Checked = False
                            Exit Sub
                        End If
                    End If
                    ' Marked for checking and unchecking alike.
                    If chk.Equals(.chk退院時共同指導加算) Then
                        Me.mCtl_chk退院時共同 = chk
                    End If
                    s13_06B = Nothing
                    '_______________________________
                    'ターミナルケア
                    '_______________________________
                    Dim s13_06C As c月間スケジュール13_訪問看護 = mData.スケジュールデータ
                    Dim s1366 = s13_06C
                    ' Terminal care's holder is looked up per service type, whether or not other
                    ' schedules exist.
                    Dim s13_at外1 As String = Me.請求_利用者情報._p予定または実績_月単位情報DBデータ._pターミナルケア加算_FK_事業所(s1366.intサービス種類)
                    ' Terminal care can be held by one office only. This check runs whether or not
                    ' other schedules exist.
                    If chk.Equals(.chkターミナルケア) AndAlso .chkターミナルケア.Checked AndAlso "" <> s13_at外1 AndAlso s13_at外1 <> s1366.FK_事業所 Then
                        Dim jj_event As cCashJigyosyo
                        jj_event = mCashManager.Get_サービス事業所情報_PK_Key(s13_at外1)
                        MsgBox("ターミナルケア加算は、１ヵ所しか指定できません。" & vbCr & "(指定済み事業所【" & jj_event.GetKobetuMeisyo(fc.ToInt(s1366.サービス種類, False)) & "】)")
                        .chkターミナルケア.Checked = False
                        Exit Sub
                    End If
                    ' Marks terminal care so InvokeScreen2Data runs its claim or release logic.
                    If chk.Equals(.chkターミナルケア) Then
                        Me.mCtl_chkターミナル = chk
                    End If
                    s1366 = Nothing
                    '_______________________________
                    '初回加算
                    '_______________________________
                    Dim s13_06E As c月間スケジュール13_訪問看護 = s13_06C
                    If chk.Equals(.chk初回加算) AndAlso .chk初回加算.Checked Then
                        If .chk退院時共同指導加算.Checked Then
                            ' Reads both discharge guidance slot holders from the working
                            ' schedule.
                            Dim s13_at外指0 As String = s13_06C.指定済み_退院時共同指導加算_FK_事業所_1回目
                            Dim s13_at外指1 As String = s13_06C.指定済み_退院時共同指導加算_FK_事業所_2回目
                            ' First visit is refused when no office is chosen or when this office
                            ' holds either discharge guidance slot. Otherwise the discharge
                            ' guidance box is cleared, so the two add-ons never stay checked
                            ' together.
                            If "" = s13_06E.FK_事業所 OrElse s13_at外指0 = s13_06E.FK_事業所 OrElse s13_at外指1 = s13_06E.FK_事業所 Then
                                MsgBox("初回加算と、退院時共同指導加算は、同一月内に両方は算定できません。")
                                .chk初回加算.Checked = False
                                Exit Sub
                            End If
                            ' Unchecking discharge guidance here raises a nested handler run,
                            ' because suppression is off.
                            .chk退院時共同指導加算.Checked = False
                        End If
                    End If
                    s13_06E = Nothing
                End If
                'ラジオボタン//////////////////////////////////////////
                If TypeOf sender Is RadioButton Then
                    ' Either radio counts as a special management change.
                    If (DirectCast(sender, RadioButton).Equals(.rdo特別管理加算Ⅰ)) OrElse (DirectCast(sender, RadioButton).Equals(.rdo特別管理加算Ⅱ)) Then
                        ' The special management radios count as that category's trigger, so
                        ' switching between Ⅰ and Ⅱ also goes through the one-office logic in
                        ' InvokeScreen2Data.
                        Me.mCtl_chk特別管理加算 = DirectCast(sender, RadioButton)
                    End If
                End If
                '//////////////////////////////////////////////////////////
                '				2009.03
                If sender.Equals(.cmb資格者区分) Then
                    ' The rehab-over-2 box is enabled only when the chosen qualification converts
                    ' to 2.
                    If Not IsNothing(.cmb資格者区分.SelectedItem) Then
                        Dim str資格者区分 As String = DirectCast(.cmb資格者区分.SelectedItem, String)
                        If 2 = fc.ToInt(str資格者区分, False) Then
                            .chkリハビリ2超.Enabled = True
                        Else
                            ' The rehab-over-2 box is unchecked under suppression so that its own
                            ' CheckedChanged does not trigger a second recalculation. The previous
                            ' flag value is then restored.
                            Dim flag2回目再帰 As Boolean = Me.mIsScreen2Dataの処理中
                            '
                            Me.mIsScreen2Dataの処理中 = True
                            ' The recalculation that follows still runs, because the flag is
                            ' restored before it.
                            .chkリハビリ2超.Enabled = False
                            .chkリハビリ2超.Checked = False
                            Me.mIsScreen2Dataの処理中 = flag2回目再帰
                        End If
                    End If
                End If
            End With
            '
            InvokeScreen2Data()
            '
            Me.mCtl_chk緊急時加算 = Nothing
            ' Cleared again, so later recalculations from other paths keep the month's
            ' designations.
            Me.mCtl_chk特別管理加算 = Nothing
            Me.mCtl_chk退院時共同 = Nothing
            Me.mCtl_chkターミナル = Nothing '542	2011秋
        End If
        ' Runs even while processing is suppressed, so control enablement always follows the
        ' latest check states.
        s_setコントロール有効_無効()
    End Sub
    '---------------------------------------------------------------------------------

#End Region
#Region " AddHandler_Sub "
    ''' <summary>
    ''' Wires the combo, the add-on boxes and radios, the two-person radios and the date text
    ''' changes to the single change handler. The time boxes are not wired here; the time override
    ''' further down handles them.
    ''' </summary>
    Private Sub AddHandler_Sub()
        With クライアントForm
            ' The qualification change drives the rehab-over-2 box in the handler.
            AddHandler .cmb資格者区分.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
            '--------------------------------------------------------------------------------------------
            AddHandler .chk緊急時訪問加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk特別管理加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .rdo特別管理加算Ⅰ.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .rdo特別管理加算Ⅱ.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk緊急時訪問_夜朝加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chkターミナルケア.CheckedChanged, AddressOf クライアントForm_Value_Changed
            ' Date text changes trigger a recalculation, so a typed death date reaches the
            ' schedule.
            AddHandler .date死亡日._MyTextChanged, AddressOf クライアントForm_Value_Changed
            '--------------------------------------------------------------------------------------------
            AddHandler .radio複数名訪問_なし.CheckedChanged, AddressOf クライアントForm_Value_Changed
            '
            AddHandler .radio複数名訪問_30分未満.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .radio複数名訪問_30分以上.CheckedChanged, AddressOf クライアントForm_Value_Changed
            '
            AddHandler .chk1時間30分以上.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk初回加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk退院時共同指導加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk看護介護職員連携加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .date出席日._MyTextChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk退院時共同指導加算_1回目.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk退院時共同指導加算_2回目.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .date退院時共同指導加算1回目_指導日._MyTextChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .date退院時共同指導加算2回目_指導日._MyTextChanged, AddressOf クライアントForm_Value_Changed
            '
            AddHandler .chk退院時共同指導加算.MouseMove, AddressOf chk退院時共同指導加算_MouseMove
            ' The rehab-over-2 box uses the same handler, which is why the handler unchecks it
            ' under suppression.
            AddHandler .chkリハビリ2超.CheckedChanged, AddressOf クライアントForm_Value_Changed

        End With
    End Sub
#End Region

#Region " Click "
    '############################################################################################
    '		時間_TextChanged
    '############################################################################################
    Public Overrides Sub クライアントForm_XX_時間_TextChanged( _
        ByVal sender As Object, ByVal e As System.EventArgs)
        '1.0.4.1 2018.4
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        '------------------------------------------------------
        If Me.mIsScreen2Dataの処理中 Then Exit Sub
        ' The base handling runs first, then the data is recalculated unless suppression is on.
        Me.InvokeScreen2Data()
    End Sub
    '############################################################################################
    '		Clickカレンダー日付
    '############################################################################################
    Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        ' The base handles the calendar click before the recalculation, so InvokeScreen2Data sees
        ' the updated selected days.
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        ' Suppression also blocks this recalculation, as it does for the time change.
        If Me.mIsScreen2Dataの処理中 Then Exit Sub
        Me.InvokeScreen2Data()
    End Sub

    ''' <summary>
    ''' Sets first-visit and care-staff coordination defaults from an existing schedule of the same
    ''' service type and selected office. The weekly view prefers the weekly plan and falls back to
    ''' the month's schedules.
    ''' </summary>
    Private Sub s_set介護職員連携強化加算_デフォルト値()
        '	とりあえず、看護職員等連携加算デフォルトで出す
        Dim pjohoY As c請求_月単位情報 = Me.請求_利用者情報._p予定または実績_月単位情報DBデータ
        ' The month's plan or actual schedules, searched for the first one of the same service
        ' type and selected office.
        Dim jissekiY_List As List(Of c月間DB_データ) = Me.請求_利用者情報._p予定または実績_月間DBデータ_リスト
        Dim jigyosyoY As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(m選択済み_FK_事業所)
        Dim s13_09 As c月間スケジュール13_訪問看護 = Me.mData.スケジュールデータ
        '
        Dim slk As c月間DB_データ = Nothing
        Dim slk週間 As c週間DB_データ
        Dim slk2 As c月間DB_データ
        Dim slk2週間 As c週間DB_データ
        ' The first match wins, and it may be a medical entry because no medical filter is
        ' applied.
        For Each slk2 In jissekiY_List
            If mData.スケジュールデータ.intサービス種類 = slk2.Intサービス種類 AndAlso m選択済み_FK_事業所 = slk2.FK_サービス事業所 Then
                slk = slk2
                Exit For
            End If
        Next
        slk週間 = Nothing
        ' The weekly plan is searched the same way and is used only in the weekly view.
        For Each slk2週間 In Me.請求_利用者情報.DB週間プラン_リスト
            If slk2週間.Intサービス種類 = mData.スケジュールデータ.intサービス種類 AndAlso m選択済み_FK_事業所 = slk2週間.FK_サービス事業所 Then
                slk週間 = slk2週間
                Exit For
            End If
        Next
        With Me.クライアントForm
            ' In the weekly view the weekly plan is preferred, and the month's schedules are used
            ' only when no weekly entry matches.
            If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                If slk週間 IsNot Nothing Then
                    ' Hands the coordination checkbox and attendance date control to mData, which
                    ' sets them from the schedule list.
                    mData.s_Set月単位加算のデフォルト値_週間スケジュールリストから( _
                       s13_09.FK_事業所, _
                       c吹き出し_データ_共通.en加算_定義名.種類13_介護職員連携強化加算, _
                       .chk看護介護職員連携加算, .date出席日)
                    s_set既存スケジュールから_デフォルトセットする加算(slk週間)
                Else
                    ' When neither list has a matching schedule, nothing is changed.
                    If slk IsNot Nothing Then
                        mData.s_Set月単位加算のデフォルト値_月間スケジュールリストから( _
                        s13_09.FK_事業所, _
                        c吹き出し_データ_共通.en加算_定義名.種類13_介護職員連携強化加算, _
                        .chk看護介護職員連携加算, .date出席日)
                        s_set既存スケジュールから_デフォルトセットする加算(slk)
                    End If
                End If
            Else
                ' The monthly view uses only the month's schedules.
                If slk IsNot Nothing Then
                    mData.s_Set月単位加算のデフォルト値_月間スケジュールリストから( _
                    s13_09.FK_事業所, _
                    c吹き出し_データ_共通.en加算_定義名.種類13_介護職員連携強化加算, _
                    .chk看護介護職員連携加算, .date出席日)
                    s_set既存スケジュールから_デフォルトセットする加算(slk)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Copies the first-visit flag with change handling and shared-control messages suppressed. The
    ''' previous flag value is then restored.
    ''' </summary>
    Private Sub s_set既存スケジュールから_デフォルトセットする加算(ByVal i月間スケジュール As c月間DB_データ)
        ' The monthly and weekly overloads do the same work; only the type of the source schedule
        ' differs.
        Dim flag As Boolean = Me.mIsScreen2Dataの処理中
        Me.mIsScreen2Dataの処理中 = True
        ' Suppresses the shared controls' messages while the box is set.
        s_set共通コントロール_メッセージ抑止フラグ(True)
        With i月間スケジュール
            cVal.ToCheckBox_あり(Me.クライアントForm.chk初回加算, .対象_13_初回加算)
        End With
        s_set共通コントロール_メッセージ抑止フラグ(False)
        Me.mIsScreen2Dataの処理中 = flag
    End Sub
    ''' <summary>
    ''' Weekly counterpart of the overload above.
    ''' </summary>
    Private Sub s_set既存スケジュールから_デフォルトセットする加算(ByVal i週間スケジュール As c週間DB_データ)
        Dim flag As Boolean = Me.mIsScreen2Dataの処理中
        Me.mIsScreen2Dataの処理中 = True
        s_set共通コントロール_メッセージ抑止フラグ(True)
        With i週間スケジュール
            cVal.ToCheckBox_あり(Me.クライアントForm.chk初回加算, .対象_13_初回加算)
        End With
        s_set共通コントロール_メッセージ抑止フラグ(False)
        Me.mIsScreen2Dataの処理中 = flag
    End Sub

    ''' <summary>
    ''' Rechecks the discharge guidance slot boxes from the working schedule's designations in the
    ''' monthly view only. In both views it rebuilds the tooltip.
    ''' </summary>
    Private Sub s_set退院時共同指導加算_デフォルト値()
        Dim s13_09 As c月間スケジュール13_訪問看護 = Me.mData.スケジュールデータ
        With Me.クライアントForm
            ' In the weekly view no box is touched; only the tooltip below is rebuilt.
            If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
            Else
                ' Suppressed so that the box changes below do not each start a recalculation.
                Dim flag As Boolean = Me.mIsScreen2Dataの処理中
                Me.mIsScreen2Dataの処理中 = True
                ' A slot is restored only when both its service type is above 0 and its office is
                ' set.
                If 0 < s13_09.指定済み_退院時共同指導加算_サービス種類_1回目 AndAlso "" <> s13_09.指定済み_退院時共同指導加算_FK_事業所_1回目 Then
                    .chk退院時共同指導加算_1回目.Checked = True
                    .date退院時共同指導加算1回目_指導日._My日付 = s13_09.摘要_指導加算_指導日_1回目
                End If
                If 0 < s13_09.指定済み_退院時共同指導加算_サービス種類_2回目 AndAlso "" <> s13_09.指定済み_退院時共同指導加算_FK_事業所_2回目 Then
                    .chk退院時共同指導加算_2回目.Checked = True
                    .date退院時共同指導加算2回目_指導日._My日付 = s13_09.摘要_指導加算_指導日_2回目
                End If
                ' Discharge guidance is checked only when first visit is off, keeping the two
                ' exclusive.
                If (Not .chk初回加算.Checked) Then
                    If .chk退院時共同指導加算_1回目.Checked OrElse .chk退院時共同指導加算_2回目.Checked Then
                        .chk退院時共同指導加算.Checked = True
                    End If
                End If
                ' The slots are only ever checked here, never unchecked.
                Me.mIsScreen2Dataの処理中 = flag
            End If
            ' Runs in both views.
            Me.s_set退院時共同指導加算_ツールチップ()
        End With
    End Sub

    ''' <summary>
    ''' Builds a two-line tooltip for the discharge guidance box. Each line shows whether the slot
    ''' is unassigned or, if assigned, whether it belongs to the company's own office, plus the
    ''' office name and the numbered service type.
    ''' </summary>
    Private Sub s_set退院時共同指導加算_ツールチップ()
        Dim s13_09tip As c月間スケジュール13_訪問看護 = Me.mData.スケジュールデータ
        Dim serviceType As Integer
        Dim 指定済み_FK_事業所 As String
        With Me.クライアントForm
            Dim tip As String = ""

            ' Example: an empty office for slot 1 gives "《１回目》- 指定なし -", followed by a line break
            ' and the second slot's line.
            serviceType = s13_09tip.指定済み_退院時共同指導加算_サービス種類_1回目
            指定済み_FK_事業所 = s13_09tip.指定済み_退院時共同指導加算_FK_事業所_1回目
            tip &= "《１回目》"
            If "" = 指定済み_FK_事業所 Then
                tip &= "- 指定なし -"
            Else
                ' A slot is marked as the company's own when its office is the company's office
                ' for that service type.
                tip &= IIf(mCashManager.認証適用後のサービス種類別自社FK_事業所List(serviceType) = 指定済み_FK_事業所, "●自社●", "○他社○")
                ' The office name is chosen per service type through GetKobetuMeisyo.
                tip &= " " & mCashManager.Get_サービス事業所情報_PK_Key(指定済み_FK_事業所).GetKobetuMeisyo(serviceType) & ""
                ' The service type name is numbered, as selected by the 番号つき option.
                tip &= " 【" & c請求_基本.Getサービス種類名称(serviceType, en.Getサービス種類名称_オプション.番号つき) & "】"
            End If
            tip &= vbCrLf

            serviceType = s13_09tip.指定済み_退院時共同指導加算_サービス種類_2回目
            指定済み_FK_事業所 = s13_09tip.指定済み_退院時共同指導加算_FK_事業所_2回目
            tip &= "《２回目》"
            If "" = 指定済み_FK_事業所 Then
                tip &= "- 指定なし -"
            Else
                tip &= IIf(mCashManager.認証適用後のサービス種類別自社FK_事業所List(serviceType) = 指定済み_FK_事業所, "●自社●", "○他社○")
                tip &= " " & mCashManager.Get_サービス事業所情報_PK_Key(指定済み_FK_事業所).GetKobetuMeisyo(serviceType) & ""
                tip &= " 【" & c請求_基本.Getサービス種類名称(serviceType, en.Getサービス種類名称_オプション.番号つき) & "】"
            End If

            ' The tooltip is attached to the discharge guidance box only.
            .ToolTip1.SetToolTip(.chk退院時共同指導加算, tip)

        End With
    End Sub


    '2009.09.14
    Public Shared Sub check訪問看護_介護と医療_同日算定( _
       ByVal i月間スケジュール As List(Of c月間DB_データ), ByVal iNewData As c請求_基本, ByVal arg請求_日付 As c請求_基本.c請求_日付, ByRef isCancel As Boolean)

        ' The new entry counts as care insurance when its service code is not a medical visit
        ' nursing code.
        Dim is対象_介護 As Boolean = Not mAdo_Welnolio.Is医療訪問看護_サービスコード(iNewData.サービスコード)
        Dim days As New List(Of Integer)
        For Each s12 As c月間DB_データ In i月間スケジュール
            ' Only service types 13 and 63 are compared. The entry being edited is skipped by its
            ' update key.
            If (13 = s12.Intサービス種類 OrElse 63 = s12.Intサービス種類) AndAlso (iNewData.更新キー <> s12.更新キー) Then
                ' The day of month of the other schedule's start.
                Dim d As Integer = fc.d日付関係.日付D_Int(s12.サービス開始日時)
                ' A medical record conflicts with a care-insurance entry, and a care record
                ' conflicts with a medical entry.
                If Not s12._医療_月間DB_データ Is Nothing Then
                    '	医療データの場合
                    If arg請求_日付.サービス日(0, d) > 0 Then
                        If is対象_介護 Then
                            ' Days are kept in the order first seen and not sorted. Example:
                            ' schedules on 10, 3 and 10 give "10,3".
                            If Not days.Contains(d) Then
                                days.Add(d)
                            End If
                        End If
                    End If
                Else
                    '	通常
                    If arg請求_日付.サービス日(0, d) > 0 Then
                        If Not is対象_介護 Then
                            If Not days.Contains(d) Then
                                days.Add(d)
                            End If
                        End If
                    End If
                End If
            End If
        Next
        ' With no conflicting day, isCancel is left as the caller set it.
        If days.Count > 0 Then
            Dim tmpMsg As String = ""

            ' Conflicting days are listed comma-separated, for example "3,10,17".
            For ms As Integer = 0 To days.Count - 1
                tmpMsg &= days(ms)
                If ms < days.Count - 1 Then
                    tmpMsg &= ","
                End If
            Next
            ' The save continues only when the dialog helper returns True.
            If c吹き出し_月間_13_訪問看護.showMessage訪問看護_介護と医療_同日算定(is対象_介護, tmpMsg) Then
                isCancel = False
                Exit Sub
            Else
                isCancel = True
                Exit Sub
            End If
        End If

    End Sub
    ''' <summary>
    ''' Builds and shows the same-day message and returns True only when OK is pressed with Shift
    ''' held.
    ''' </summary>
    Public Shared Function showMessage訪問看護_介護と医療_同日算定(ByVal isTarget介護 As Boolean, ByVal msgDays As String) As Boolean
        Dim tmpMsg As String = ""
        Dim tmpMsg2 As String = ""
        ' Example: for a care entry, the text says medical insurance is already billed and care
        ' insurance cannot be billed on the same day.
        If isTarget介護 Then
            tmpMsg = "医療"
            tmpMsg2 = "介護"
        Else
            tmpMsg = "介護"
            tmpMsg2 = "医療"
        End If

        ' MsgBox with the default style shows only OK, so the Shift key decides the result.
        If MsgBox(String.Format( _
            "{0}日は、{1}保険の訪問看護を算定済みです。" & vbCrLf & _
            "同日に{2}保険の訪問看護は算定できません。", msgDays, tmpMsg, tmpMsg2)) = MsgBoxResult.Ok Then
            ' The save goes ahead only if Shift is held when OK closes the message. Otherwise the
            ' caller cancels.
            If My.Computer.Keyboard.ShiftKeyDown Then
                Return True
            End If
        End If
        Return False
    End Function
#End Region
    ''' <summary>
    ''' Sets the enabled state of the discharge guidance, special management, terminal care and
    ''' coordination inputs from the current check states. It runs after every change event, even a
    ''' suppressed one.
    ''' </summary>
    Private Sub s_setコントロール有効_無効()
        With Me.クライアントForm
            Dim s13 As c月間スケジュール13_訪問看護 = Me.mData.スケジュールデータ
            Dim flag_1回目_有効 As Boolean = False
            Dim flag_2回目_有効 As Boolean = False
            ' AndAlso binds tighter than OrElse, so slot 1 is usable when it has no holder, or
            ' when its holder matches both this service type and this office.
            If "" = 請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_FK_事業所_1回目 OrElse _
               s13.intサービス種類 = 請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_サービス種類_1回目 AndAlso _
               s13.FK_事業所 = 請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_FK_事業所_1回目 Then
                ' Without an office, neither slot is ever enabled.
                If "" <> s13.FK_事業所 Then
                    flag_1回目_有効 = True
                End If
            End If
            ' Slot 2 uses the same precedence and rule.
            If "" = 請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_FK_事業所_2回目 OrElse _
                s13.intサービス種類 = 請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_サービス種類_2回目 AndAlso _
               s13.FK_事業所 = 請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_XX_退院時共同指導加算_FK_事業所_2回目 Then
                If "" <> s13.FK_事業所 Then
                    flag_2回目_有効 = True
                End If
            End If
            ' Discharge guidance is edited only in the monthly view. s_set退院時共同指導加算_デフォルト値 also
            ' skips the weekly case.
            .chk退院時共同指導加算.Enabled = データ_週間or月間 = en.吹き出し_週間or月間.月間
            ' The label and the date panel follow the monthly view as well.
            .Label16.Enabled = データ_週間or月間 = en.吹き出し_週間or月間.月間
            .date退院時共同指導加算1回目_指導日.Parent.Enabled = データ_週間or月間 = en.吹き出し_週間or月間.月間
            ' A slot box needs both the main box checked and the slot to be usable.
            .chk退院時共同指導加算_1回目.Enabled = .chk退院時共同指導加算.Checked AndAlso flag_1回目_有効
            .chk退院時共同指導加算_2回目.Enabled = .chk退院時共同指導加算.Checked AndAlso flag_2回目_有効
            ' A guidance date also needs its own slot box to be checked.
            .date退院時共同指導加算1回目_指導日.Enabled = .chk退院時共同指導加算.Checked AndAlso .chk退院時共同指導加算_1回目.Checked AndAlso flag_1回目_有効
            .date退院時共同指導加算2回目_指導日.Enabled = .chk退院時共同指導加算.Checked AndAlso .chk退院時共同指導加算_2回目.Checked AndAlso flag_2回目_有効
            ' The radios follow the special management box. This can re-enable radios that the
            ' handler disabled when the box was unchecked.
            .rdo特別管理加算Ⅰ.Enabled = .chk特別管理加算.Checked
            .rdo特別管理加算Ⅱ.Enabled = .chk特別管理加算.Checked
            ' The death date and attendance date are editable only while their boxes are checked.
            .date死亡日.Enabled = .chkターミナルケア.Checked
            .date出席日.Enabled = .chk看護介護職員連携加算.Checked
        End With
    End Sub

    Private Sub chk退院時共同指導加算_MouseMove( _
        ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Takes focus on hover, presumably so the slot tooltip set in s_set退院時共同指導加算_ツールチップ can
        ' display.
        DirectCast(sender, Control).Focus()
    End Sub

    ''' <summary>
    ''' True when the month already has another non-medical schedule of the same service type. In
    ''' weekly mode, any weekly entry with a different update key counts. In monthly mode, an entry
    ''' on an unselected day counts, and so does one on a selected day with a different start or end
    ''' time. Provisional provision-sheet entries are skipped.
    ''' </summary>
    Public Shared Function f_Is同一時間帯以外のスケジュールあり( _
        ByVal i週間または月間 As en.吹き出し_週間or月間, _
        ByVal i吹き出し表示中のスケジュール_データ As c請求_基本, _
        ByVal i週間スケジュール_リスト As List(Of c週間DB_データ), _
        ByVal i月間スケジュール_リスト As List(Of c月間DB_データ), _
        ByVal iカレンダー選択日List() As Boolean) As Boolean
        '重複を許さない、制限を付ける項目で、かつ、
        '同時間帯に他事業所でもスケジュールが登録されている可能性がある項目について
        Dim flag同時間帯に既にスケジュールあり As Boolean = False

        ' Only the weekly view scans the weekly list.
        If i週間または月間 = en.吹き出し_週間or月間.週間 Then
            If i週間スケジュール_リスト IsNot Nothing Then
                ' Medical entries and other service types are skipped. Any weekly entry with a
                ' different update key counts.
                For Each s As c週間DB_データ In i週間スケジュール_リスト
                    If s.Is医療訪問看護スケジュール Then
                        'NOP
                    ElseIf s.Intサービス種類 <> i吹き出し表示中のスケジュール_データ.intサービス種類 Then
                        'NOP
                    ElseIf i吹き出し表示中のスケジュール_データ.更新キー <> s.更新キー Then
                        flag同時間帯に既にスケジュールあり = True
                        Exit For
                    Else
                        'NOP
                    End If
                Next
            End If
        End If
        ' When the weekly scan finds nothing, the monthly list is scanned in both views.
        If flag同時間帯に既にスケジュールあり Then
        Else
            ' A Nothing list counts as no other schedules.
            If i月間スケジュール_リスト IsNot Nothing Then
                For Each s As c月間DB_データ In i月間スケジュール_リスト
                    If s.Is医療訪問看護スケジュール Then
                        'NOP
                    ElseIf s.Intサービス種類 <> i吹き出し表示中のスケジュール_データ.intサービス種類 Then
                        'NOP
                    ElseIf s.Is提供票で仮の新規スケジュール Then
                        'continue
                    Else
                        ' The day of month of the monthly entry's start.
                        Dim 日付D_Int As Integer = fc.d日付関係.日付D_Int(s.サービス開始日時)
                        ' The selection list is indexed by day of month, 1 to 31.
                        If iカレンダー選択日List(日付D_Int) Then
                            '同じスケジュールだけを書き換えている場合は対象外
                            If fc.d日付関係.時間HM(s.サービス開始日時, False) = fc.d日付関係.時間HM(i吹き出し表示中のスケジュール_データ.サービス開始_日時, False) AndAlso _
                               fc.d日付関係.時間HM(s.サービス終了日時, False) = fc.d日付関係.時間HM(i吹き出し表示中のスケジュール_データ.サービス終了_日時, False) Then
                            Else
                                ' Example: day 5 selected with the same 09:00 to 10:00 times is
                                ' skipped, but day 5 at 14:00 counts.
                                flag同時間帯に既にスケジュールあり = True
                                Exit For
                            End If
                        Else
                            ' An entry on a day that is not selected always counts.
                            flag同時間帯に既にスケジュールあり = True
                            Exit For
                        End If
                    End If
                Next
            End If
        End If
        Return flag同時間帯に既にスケジュールあり
    End Function

    ''' <summary>
    ''' Returns True when the user declines to clear another schedule's forced rehab-over-2 flag. It
    ''' only applies to visit nursing entries with qualification 2 that are not themselves forced.
    ''' </summary>
    Public Shared Function f_Is同日に訪問看護リハビリ２超スケジュールが存在するため中断するか( _
          ByVal i週間または月間 As en.吹き出し_週間or月間, _
          ByVal i吹き出し表示中のスケジュール_データ As c請求_基本, _
          ByVal i週間スケジュール_リスト As List(Of c週間DB_データ), _
          ByVal i月間スケジュール_リスト As List(Of c月間DB_データ), _
          ByVal iカレンダー選択日List() As Boolean) As Boolean

        ' Other schedule types never trigger this check.
        If TypeOf i吹き出し表示中のスケジュール_データ Is c月間スケジュール13_訪問看護 Then
            'NOP
        Else
            ' Returns False for any schedule type other than visit nursing.
            Return False
        End If

        Dim s13 As c月間スケジュール13_訪問看護 = CType(i吹き出し表示中のスケジュール_データ, c月間スケジュール13_訪問看護)

        ' Only qualification code 2 is checked.
        If 2 <> fc.ToInt(s13.資格者区分, False) Then
            Return False
        Else
            'NOP
        End If

        ' An entry that is itself forced is not asked about.
        If 2 = fc.ToInt(s13.有無_強制でリハビリ2超, False) Then
            Return False
        End If
        '
        For day As Integer = 1 To 31
            ' The list is indexed 1 to 31, so it needs 32 entries.
            If iカレンダー選択日List(day) Then
                ' The monthly view matches the month's schedules by day, service type, office and
                ' qualification code 2.
                If i週間または月間 = en.吹き出し_週間or月間.月間 Then
                    For Each sj As c月間DB_データ In i月間スケジュール_リスト
                        If fc.d日付関係.日付D_Int(sj.サービス開始日時) = day _
                        AndAlso i吹き出し表示中のスケジュール_データ.intサービス種類 = sj.Intサービス種類 _
                        AndAlso i吹き出し表示中のスケジュール_データ.FK_事業所 = sj.FK_サービス事業所 _
                        AndAlso 2 = fc.ToInt(sj.対象_13_資格者区分, False) Then
                            '同じスケジュールは対象外
                            If fc.d日付関係.時間HM(s13.サービス開始_日時, False) = fc.d日付関係.時間HM(sj.サービス開始日時, False) AndAlso _
                               fc.d日付関係.時間HM(s13.サービス終了_日時, False) = fc.d日付関係.時間HM(sj.サービス終了日時, False) Then
                                Continue For
                            End If
                            ' Only the first matching schedule with the forced flag is asked
                            ' about. Yes returns False at once, and No cancels the save.
                            If 2 = fc.ToInt(sj.対象_13_強制でリハビリ2超, False) Then
                                ' The prompt names the existing entry by its Japanese-era date and
                                ' start time.
                                Dim msg As String = String.Format("既存の【{0} {1}】の「リハビリ２超」" & vbCr & "がクリアされますが、続行しますか？", _
                                                                  fc.d日付関係.和暦YMD(sj.サービス開始日時, False), _
                                                                  fc.d日付関係.時間HM(sj.サービス開始日時, False))
                                If MsgBox(msg, _
                                          MsgBoxStyle.YesNo Or MsgBoxStyle.Question) _
                                = MsgBoxResult.No Then
                                    Return True
                                End If
                                Return False
                            End If
                        End If
                    Next

                Else
                    ' In weekly mode the selected day is turned into a weekday within the shown
                    ' schedule's month and matched against weekly entries.
                    Dim 曜日_String As String = fc.d日付関係.曜日_String( _
                    fc.d日付関係.西暦YMD_Date日指定(i吹き出し表示中のスケジュール_データ.サービス開始_日時, day))

                    ' The weekly view matches by weekday text instead of by day.
                    For Each sj As c週間DB_データ In i週間スケジュール_リスト
                        If 曜日_String = sj.対象_曜日 _
                        AndAlso i吹き出し表示中のスケジュール_データ.intサービス種類 = sj.Intサービス種類 _
                        AndAlso i吹き出し表示中のスケジュール_データ.FK_事業所 = sj.FK_サービス事業所 _
                        AndAlso 2 = fc.ToInt(sj.対象_13_資格者区分, False) Then
                            '同じスケジュールは対象外
                            If fc.d日付関係.時間HM(s13.サービス開始_日時, False) = fc.d日付関係.時間HM(sj.サービス開始日時, False) AndAlso _
                               fc.d日付関係.時間HM(s13.サービス終了_日時, False) = fc.d日付関係.時間HM(sj.サービス終了日時, False) Then
                                Continue For
                            End If
                            ' The weekly prompt names the entry by weekday and start time.
                            If 2 = fc.ToInt(sj.対象_13_強制でリハビリ2超, False) Then
                                Dim msg As String = String.Format("既存の【{0} {1}】の「リハビリ２超」" & vbCr & "がクリアされますが、続行しますか？", _
                                曜日_String, _
                                fc.d日付関係.時間HM(sj.サービス開始日時, False))
                                If MsgBox(msg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question) _
                                = MsgBoxResult.No Then
                                    Return True
                                End If
                                Return False
                            End If
                        End If
                    Next
                End If
            End If
        Next
        ' With no forced entry on any selected day, the save is not interrupted.
        Return False
    End Function

    ''' <summary>
    ''' Sets add-on defaults from the month's non-medical schedules for the same service type and
    ''' selected office. The first match supplies the office key, and the last non-empty death date
    ''' wins.
    ''' </summary>
    Private Sub s_set看護系加算のデフォルト設定()
        ' The month's plan or actual record supplies the discharge guidance, special management,
        ' emergency and terminal care holders.
        Dim pjohoY As c請求_月単位情報 = Me.請求_利用者情報._p予定または実績_月単位情報DBデータ
        Dim jissekiY_List As List(Of c月間DB_データ) = Me.請求_利用者情報._p予定または実績_月間DBデータ_リスト
        Dim s13_09 As c月間スケジュール13_訪問看護 = Me.mData.スケジュールデータ
        '
        Dim slk己に3死亡以外Null As Date = Nothing
        Dim sjk As c月間DB_データ = Nothing
        Dim sj09 As c月間DB_データ
        ' Only the month's non-medical schedules of the same service type and selected office are
        ' used.
        For Each sj09 In jissekiY_List
            If mData.スケジュールデータ.intサービス種類 = sj09.Intサービス種類 _
            AndAlso False = sj09.Is医療訪問看護スケジュール _
            AndAlso m選択済み_FK_事業所 = sj09.FK_サービス事業所 Then
                ' The first matching schedule supplies the office key used below.
                If sjk Is Nothing Then
                    sjk = sj09
                End If
                ' A later match with a death date overwrites an earlier one.
                If mAdo.isNullDate(sj09.対象_13_死亡日) Then
                    'NOP
                Else
                    slk己に3死亡以外Null = sj09.対象_13_死亡日
                End If
            End If
        Next
        ' With no such schedule, only the terminal care designation is taken, and only if the box
        ' is checked and no office holds it.
        If sjk Is Nothing Then
            ' The terminal care designation is taken only when no office holds it and the box is
            ' checked.
            If "" = s13_09.指定済み_ターミナルケア加算_FK_事業所 AndAlso Me.クライアントForm.chkターミナルケア.Checked Then
                s13_09.指定済み_ターミナルケア加算_FK_事業所 = s13_09.FK_事業所
            End If
            Exit Sub
        End If
        ' Suppressed while the boxes below are set.
        Dim flag As Boolean = Me.mIsScreen2Dataの処理中
        Me.mIsScreen2Dataの処理中 = True
        With クライアントForm
            ' Discharge guidance is checked only when first visit is off and the month is billing
            ' it.
            .chk退院時共同指導加算.Checked = Not .chk初回加算.Checked AndAlso pjohoY._pIs退院時共同指導加算を算定中
            .chk退院時共同指導加算_1回目.Checked = pjohoY._p退院時共同指導加算_FK_事業所_1回目 <> ""
            .date退院時共同指導加算1回目_指導日._My日付 = pjohoY.対象_XX_退院時共同指導加算_摘要_指導日_1回目
            .chk退院時共同指導加算_2回目.Checked = pjohoY._p退院時共同指導加算_FK_事業所_2回目 <> ""
            .date退院時共同指導加算2回目_指導日._My日付 = pjohoY.対象_XX_退院時共同指導加算_摘要_指導日_2回目
            ' InStr is a substring test, so the office key only needs to appear within the stored
            ' text.
            .chk特別管理加算.Checked = ("" <> pjohoY.対象_13_特別管理 AndAlso 0 < InStr(pjohoY.対象_13_特別管理, sjk.FK_サービス事業所))
            ' The radios are set from the month's category even when the special management box
            ' ends up unchecked.
            .rdo特別管理加算Ⅰ.Checked = (2 = fc.ToInt(pjohoY.対象_13_特別管理加算区分, False))
            .rdo特別管理加算Ⅱ.Checked = (3 = fc.ToInt(pjohoY.対象_13_特別管理加算区分, False))
            If .chk特別管理加算.Checked Then
                ' A checked box makes the matched office the holder and copies the month's
                ' category.
                s13_09.指定済み_特別管理加算_FK_事業所 = sjk.FK_サービス事業所
                s13_09.指定済み_特別管理加算_区分 = pjohoY.対象_13_特別管理加算区分
            End If

            ' Emergency follows the same substring rule as special management.
            .chk緊急時訪問加算.Checked = ("" <> pjohoY.対象_13_緊急時訪問 AndAlso 0 < InStr(pjohoY.対象_13_緊急時訪問, sjk.FK_サービス事業所))
            If .chk緊急時訪問加算.Checked Then
                s13_09.指定済み_緊急時訪問加算_FK_事業所 = sjk.FK_サービス事業所
            End If
            ' Terminal care, unlike the two above, needs an exact office match.
            .chkターミナルケア.Checked = ("" <> pjohoY.対象_13_ターミナル AndAlso pjohoY.対象_13_ターミナル = mData.スケジュールデータ.FK_事業所)
            If .chkターミナルケア.Checked Then
                ' A checked terminal care box shows the last death date found. Otherwise the date
                ' is cleared.
                .date死亡日._My日付 = slk己に3死亡以外Null
            Else
                .date死亡日._My日付 = Nothing
            End If
        End With
        ' Restores the caller's suppression state.
        Me.mIsScreen2Dataの処理中 = flag
    End Sub
End Class
