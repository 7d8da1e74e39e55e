' Drives the popup editor for one short-term stay entry in a monthly schedule: it builds the form,
' maps the base class's generic screen slots to this form's controls, and keeps the add-on
' checkboxes and the schedule data in step. The constructor creates the form, wires the checkbox
' handlers and copies the per-day care-level and provision-date lists. After that,
' クライアントForm_Myプログラム開始 calls 初期表示処理, which loads the flags into the checkboxes and then calls
' InvokeScreen2Data. InvokeScreen2Data writes the checkbox state back as "1."/"2." strings and
' rebuilds the schedule with its unit count. The shared flag mIsScreen2Dataの処理中 starts True and
' blocks the change handlers and the default-value setter until the first display is done, and
' again while a recalculation runs.
Option Strict Off
Option Explicit On

Imports System.Math


Public Class c吹き出し_月間_21_短期生活

    Inherits c吹き出し_画面_共通

    ''' <summary>
    ''' Holds the schedule being edited (スケジュールデータ) and the user's billing info; InvokeScreen2Data
    ''' replaces スケジュールデータ with a freshly recalculated object, so read it again after each
    ''' recalculation rather than keeping an old reference.
    ''' </summary>
    Public mData As c吹き出し_データ_共通

    'メインウインドウのCT
    Public WithEvents クライアントForm As f吹き出し_21_短期生活

    ''' <summary>
    ''' Care level for each day of the month, indexed 1 to 31 by day number; index 0 is never filled
    ''' or read.
    ''' </summary>
    Private m要介護度リスト(31) As String

    ''' <summary>
    ''' Per-day provision-date flags indexed 1 to 31, passed to 初期表示_共通 when the screen is first
    ''' shown.
    ''' </summary>
    Private m提供票日付リスト() As Boolean

    ''' <summary>
    ''' Starts True so that CheckedChanged events raised while the form is being filled in are
    ''' ignored until 初期表示処理 clears the flag.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True


    ''' <summary>
    ''' The provision-date array and the insurance care-level list must both be indexable up to 31,
    ''' because the loops below read indexes 1 through 31.
    ''' </summary>
    Public Sub New(ByRef iスケジュールデータ As c月間スケジュール21_短期生活, ByRef riyosyaInf As c請求_利用者情報, ByRef i提供票_日付リスト() As Boolean)
        ' Sets the office-list filter from the schedule's service type before anything else uses
        ' the office list.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = ToInt(iスケジュールデータ.サービス種類)

        クライアントForm = New f吹き出し_21_短期生活

        ' The current global form is saved before this popup replaces it; reversing these two
        ' lines would lose the previous form.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm

        ' Handlers can only be attached once クライアントForm exists, so this must stay after the New
        ' above.
        AddHandler_Sub()


        ' Built after クライアントForm is assigned, so the overridden screen properties that return its
        ' controls give real controls when the base class builds its control list here.
        mData = New c吹き出し_データ_共通(MyBase.CreateControlList, riyosyaInf, CType(iスケジュールデータ, c請求_基本))

        ' When no list is passed, every day stays False and the calendar's Enabled state is left
        ' as the form set it.
        ReDim m提供票日付リスト(31)
        If Not i提供票_日付リスト Is Nothing Then
            クライアントForm.dateカレンダー.Enabled = True
            Dim i As Integer
            ' Copies days from the start up to and including the first True day, then copies days
            ' from the end back to the last True day; days between those two stay False. Example:
            ' with input True on days 5, 6 and 10, the copy is True on 5 and 10 and False on 6.
            For i = 1 To 31
                m提供票日付リスト(i) = i提供票_日付リスト(i)
                If i提供票_日付リスト(i) Then Exit For
            Next i
            For i = 31 To 1 Step -1
                m提供票日付リスト(i) = i提供票_日付リスト(i)
                If i提供票_日付リスト(i) Then Exit For
            Next i
        End If

        ' Copies one care level per day so that a schedule's care level can be looked up from its
        ' start day.
        For i As Integer = 1 To 31
            m要介護度リスト(i) = riyosyaInf.保険証情報.要介護リスト(i)
        Next

    End Sub

    Public Overrides ReadOnly Property 画面_base背景() As PictureBox
        Get
            Return クライアントForm.base背景
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_picタイトル() As PictureBox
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
            Return Me.クライアントForm.dateカレンダー
        End Get
    End Property

    ''' <summary>
    ''' This screen has no time entry fields, so both time slots return Nothing for the base class.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_text開始時間() As MyTime
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_text終了時間() As MyTime
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl時間間隔() As Label
        Get
            Return Me.クライアントForm.lblDuration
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

    Public Overrides ReadOnly Property 画面_送迎加算_送迎() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.radio送迎_送迎
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_送迎加算_迎えのみ() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.radio送迎_迎えのみ
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_送迎加算_送りのみ() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.radio送迎_送りのみ
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_送迎加算_なし() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.radio送迎_なし
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_療養食加算() As System.Windows.Forms.CheckBox
        Get
            Return Me.クライアントForm.chk療養食加算
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_認知症緊急対応加算() As System.Windows.Forms.CheckBox
        Get
            Return Me.クライアントForm.chk認知症行動心理症状緊急対応加算
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_若年性認知症利用者受入加算() As System.Windows.Forms.CheckBox
        Get
            Return Me.クライアントForm.chk若年性認知症ケア加算
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_減算指定_なし() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.radio減算_なし
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_減算指定_定員超過() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.radio減算_定員超過
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_減算指定_職員欠員() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.radio減算_職員欠員
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_居住の種類() As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmb居住の種類
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_ユニットケア未体制() As System.Windows.Forms.CheckBox
        Get
            Return Me.クライアントForm.chkユニットケア体制未整備
        End Get
    End Property

    ''' <summary>
    ''' These base-class slots are bound to designer-named controls; renaming or replacing a control
    ''' on the form means updating the matching getter here.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_基準型() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton5
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_減算型() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton2
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_夜勤職員配置加算() As System.Windows.Forms.CheckBox
        Get
            Return Me.クライアントForm.CheckBox2
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_30日超スケジュール() As System.Windows.Forms.CheckBox
        Get
            Return Me.クライアントForm.chk30日超過スケジュール
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_事業所提供地域() As System.Windows.Forms.Panel
        Get
            Return クライアントForm.Panel5
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton395
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton394
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton393
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅲ() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton91
        End Get
    End Property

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
    ''' Not a weekly screen, so no weekday value is supplied.
    ''' </summary>
    Public Overrides ReadOnly Property 週間データ用_曜日() As String
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Builds a new schedule object for the given period from the current schedule's settings. The
    ''' care level is taken from the start day only, and the staff treatment add-on comes from this
    ''' instance rather than from dataC.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, _
                              jjV2 As cCashJigyosyo) As c請求_基本
        Dim ret As c月間スケジュール21_短期生活 = Nothing

        Dim dataC As c月間スケジュール21_短期生活
        dataC = mData.スケジュールデータ

        ''処理対象者の要介護度を求める
        Dim en要介護度 As String
        ' The day number of the start date is used as the index. Example: a start on the 15th
        ' reads m要介護度リスト(15).
        en要介護度 = m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))

        ret = New c月間スケジュール21_短期生活(ToInt(dataC.サービス種類), True, dataC.更新キー, jjV2, mData.請求_利用者情報.公費リスト _
                                              , サービス開始日時, サービス終了日時, en要介護度 _
                                              , dataC.居住の種類, dataC.機能訓練, dataC.在宅中重度者受入 _
                                              , dataC.療養食, dataC.送迎 _
                                              , dataC.看護体制加算1, dataC.看護体制加算2, dataC.夜勤職員配置加算 _
                                              , dataC.認知症行動心理症状緊急対応, dataC.有無_30日超過 _
                                              , dataC.対象_XX_減算指定, dataC.夜勤勤務条件基準外 _
                                              , dataC.ユニットケア体制未整備, dataC.対象_XX_サービス提供体制強化, dataC.Is若年性認知症利用者受入加算 _
                                              , dataC.緊急短期入所受入加算, dataC.緊急短期入所体制確保加算, 加算_介護職員処遇改善加算 _
                                              )

        Return ret
    End Function

    ''' <summary>
    ''' Controls are initialised and the calendar shown before 初期表示処理, because that routine sets
    ''' checkbox values and starts the first recalculation.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            InitContorols()
            .dateカレンダー.Visible = True
        End With
        初期表示処理()
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function


    ''' <summary>
    ''' No screen-specific validation; every caller gets True.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Collects a message for each add-on that conflicts with the office's registered settings;
    ''' only the function-training item is checked. It is flagged when the office value starts with
    ''' "1" but the box is ticked.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        _Assert(Not iキャッシュ_データ Is Nothing, "プロパティ確認：事業所情報がNothing")
        errItems = New List(Of String)
        Dim isOK As Boolean = True

        Dim const項目 As String = "減算指定"
        Dim scheduleData As c月間スケジュール21_短期生活
        scheduleData = mData.スケジュールデータ

        With iキャッシュ_データ

            If "1" = Mid(.詳細_短期生活_機能訓練体制, 1, 1) Then
                If クライアントForm.chk機能訓練体制加算.Checked Then
                    errItems.Add(Edit事業所プロパティMsg("機能訓練体制", "なし"))
                    isOK = False
                End If
            End If

        End With

        Return isOK
    End Function

    ''' <summary>
    ''' Prepares the screen for first display: trims the period if the care level changes, loads
    ''' office defaults and stored flags, and then allows and runs the first recalculation.
    ''' </summary>
    Public Sub 初期表示処理()

        With クライアントForm
            Dim d開始日 As Integer
            Dim d終了日 As Integer
            Dim scheduleData As c月間スケジュール21_短期生活
            scheduleData = mData.スケジュールデータ

            ' A null date gives 0, which disables the care-level check below.
            d開始日 = IIf(isNullDate(scheduleData.サービス開始_日時), 0, fc.d日付関係.日付D_Int(scheduleData.サービス開始_日時))
            d終了日 = IIf(isNullDate(scheduleData.サービス終了_日時), 0, fc.d日付関係.日付D_Int(scheduleData.サービス終了_日時))

            '要介護度が　変わっているか？
            If (0 < d開始日) AndAlso (0 < d終了日) _
            AndAlso (d開始日 < d終了日) _
            AndAlso (m要介護度リスト(d開始日) <> m要介護度リスト(d終了日)) Then
                Dim i As Integer
                ' Finds the first day whose level differs from the start day's. Example: start
                ' 10th, end 20th, level changes on the 14th; the loop stops at i = 14 and the end
                ' becomes the 13th.
                For i = d開始日 + 1 To d終了日
                    If m要介護度リスト(d開始日) <> m要介護度リスト(i) Then
                        Dim x_終了日付 As DateTime
                        ' Builds the new end date from the start date's year and month with day i
                        ' - 1.
                        x_終了日付 = fc.d日付関係.西暦YMD_Date日指定(scheduleData.サービス開始_日時, i - 1)
                        MsgBox(fc.d日付関係.和暦MD(scheduleData.サービス終了_日時) _
                        & "は、要介護度がことなるので、終了日付を" _
                        & fc.d日付関係.和暦MD(x_終了日付) _
                        & "に変更しました")
                        ' Ends at 23:59:59 so that the whole last day stays in the period.
                        scheduleData.サービス終了_日時 = fc.d日付関係.西暦YMD(x_終了日付) & " 23:59:59"
                        ''終了日は、要介護度が異なる前日とする
                        Exit For
                    End If
                Next i
            End If

            ' The flag is still True here, so the default setter only stores the office defaults
            ' and returns before changing any checkbox; the stored schedule values below decide
            ' the boxes.
            If scheduleData.FK_事業所 <> "" Then
                Dim jj As cCashJigyosyo
                jj = mCashManager.Get_サービス事業所情報_PK_Key(scheduleData.FK_事業所)
                クライアントForm_事業所選択後のデフォルト値を設定(jj)
            End If

            ' Flags are stored as strings whose first character "2" means on; InvokeScreen2Data
            ' writes them as "2.対応可" or "2.あり" and as "1.…" when off.
            .chk在宅中重度者受入加算.Checked = ("2" = Mid(scheduleData.在宅中重度者受入, 1, 1))

            .chk機能訓練体制加算.Checked = ("2" = Mid(scheduleData.機能訓練, 1, 1))
            .CheckBox3.Checked = ("2" = Mid(scheduleData.看護体制加算1, 1, 1))
            .CheckBox4.Checked = ("2" = Mid(scheduleData.看護体制加算2, 1, 1))
            .chk緊急短期入所受入加算.Checked = ("2" = Mid(scheduleData.緊急短期入所受入加算, 1, 1))
            .CheckBox6.Checked = ("2" = Mid(scheduleData.緊急短期入所体制確保加算, 1, 1))

            初期表示_共通(m提供票日付リスト)

            ' Must be cleared before InvokeScreen2Data, or that call would return immediately
            ' without recalculating.
            mIsScreen2Dataの処理中 = False

            InvokeScreen2Data()
        End With
        m事業所リスト.RefreshJigyosyoList()

    End Sub

    '２画面のデータを１画面に渡す
    Public Overrides Function InvokeScreen2Data() As Boolean
        ' Re-entry guard: a call made while a recalculation is running returns True at once
        ' without doing anything.
        If mIsScreen2Dataの処理中 Then Return True
        mIsScreen2Dataの処理中 = True
        MyBase.InvokeScreen2Data()

        Dim strMsg As String = ""
        Dim s算定開始日 As String
        Dim str在宅中重度者受入 As String
        Dim str機能訓練体制加算 As String
        Dim s看護体制加算1 As String
        Dim s看護体制加算2 As String
        Dim s緊急短期入所受入加算 As String
        Dim s緊急短期入所体制確保加算 As String

        Dim scheduleData As c月間スケジュール21_短期生活
        scheduleData = mData.スケジュールデータ

        ' Every flag starts at its "1." off value and becomes "2." only if its box is ticked, so
        ' an unticked box always writes the off value.
        str在宅中重度者受入 = "1.対応不可"
        str機能訓練体制加算 = "1.なし"
        s看護体制加算1 = "1.対応不可"
        s看護体制加算2 = "1.対応不可"
        s緊急短期入所受入加算 = "1.対応不可"
        s緊急短期入所体制確保加算 = "1.対応不可"
        s算定開始日 = ""

        With クライアントForm

            .btnOK.Enabled = False

            If .chk在宅中重度者受入加算.Checked Then
                str在宅中重度者受入 = "2.対応可"
            End If


            If .chk機能訓練体制加算.Checked Then
                str機能訓練体制加算 = "2.あり"
            End If

            If .CheckBox3.Checked Then
                s看護体制加算1 = "2.対応可"
            End If

            If .CheckBox4.Checked Then
                s看護体制加算2 = "2.対応可"
            End If
            If .chk緊急短期入所受入加算.Checked Then
                s緊急短期入所受入加算 = "2.対応可"
            End If

            If .CheckBox6.Checked Then
                s緊急短期入所体制確保加算 = "2.対応可"
            End If


        End With

        scheduleData.在宅中重度者受入 = str在宅中重度者受入
        scheduleData.機能訓練 = str機能訓練体制加算
        scheduleData.看護体制加算1 = s看護体制加算1
        scheduleData.看護体制加算2 = s看護体制加算2
        scheduleData.緊急短期入所受入加算 = s緊急短期入所受入加算
        scheduleData.緊急短期入所体制確保加算 = s緊急短期入所体制確保加算

        ' The service code is cleared to an empty string before the schedule is rebuilt below.
        scheduleData.サービスコード = s算定開始日
        Dim strErrMsg As String
        strErrMsg = ""
        If strErrMsg <> "" Then
            scheduleData.ErrMsg = strErrMsg
            With クライアントForm
                .lblMsg.Text = strErrMsg
                .lbl単位数.Text = ""
                .picタイトル.Refresh()
            End With
        Else
            ' The recalculated schedule replaces the stored one; later reads of mData.スケジュールデータ
            ' see the new object.
            mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()

        End If

        ' If an exception is thrown before this line, the flag stays True, and later change events
        ' and calls return without acting.
        mIsScreen2Dataの処理中 = False
        Return True

    End Function

    ''' <summary>
    ''' Office defaults cached by the setter below; the change handler compares ticked boxes against
    ''' them to warn about differences.
    ''' </summary>
    Private m機能訓練体制_デフォルト値 As String
    Private m看護体制_デフォルト値 As String
    Private m看護体制_加算1_デフォルト値 As Boolean
    Private m看護体制_加算2_デフォルト値 As Boolean
    Private m緊急短期入所受入確保加算_デフォルト値 As String

    ''' <summary>
    ''' Always caches the office's defaults, but applies them to the checkboxes only when no first
    ''' display or recalculation is in progress.
    ''' </summary>
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)

        m機能訓練体制_デフォルト値 = jjV2.詳細_短期生活_機能訓練体制
        m看護体制_デフォルト値 = jjV2.詳細_短期生活_看護体制加算
        m看護体制_加算1_デフォルト値 = jjV2.詳細_短期生活_看護体制加算_デフォルト値_加算1
        m看護体制_加算2_デフォルト値 = jjV2.詳細_短期生活_看護体制加算_デフォルト値_加算2
        m緊急短期入所受入確保加算_デフォルト値 = jjV2.詳細_短期生活_緊急短期入所体制確保加算
        ''処理状況を何処に表示するか?
        If mIsScreen2Dataの処理中 Then Exit Sub

        With クライアントForm

            ' Ticked when ToInt of the stored office value gives 2. The two nursing boxes take
            ' their Boolean defaults directly.
            .chk機能訓練体制加算.Checked = (2 = ToInt(m機能訓練体制_デフォルト値))
            .CheckBox3.Checked = m看護体制_加算1_デフォルト値
            .CheckBox4.Checked = m看護体制_加算2_デフォルト値
            .CheckBox6.Checked = (2 = ToInt(m緊急短期入所受入確保加算_デフォルト値))

        End With
    End Sub


    ''' <summary>
    ''' Shared CheckedChanged handler. It warns when a ticked box differs from the office default
    ''' and blocks add-on pairs that cannot be claimed together, then recalculates.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If mIsScreen2Dataの処理中 Then Exit Sub

        ''処理状況を何処に表示するか?
        With クライアントForm

            If sender.Equals(.chk機能訓練体制加算) Then
                If .chk機能訓練体制加算.Checked Then
                    If "2" <> Mid(m機能訓練体制_デフォルト値, 1, 1) Then
                        ' The warning is shown only when an office is selected; with an empty
                        ' office key, no comparison message appears.
                        If "" <> mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「機能訓練指導体制(" & m機能訓練体制_デフォルト値 & ")」と異なる値を設定しました")
                        End If
                    End If
                End If
            End If
            ' Both nursing checkboxes are compared with the same office value, m看護体制_デフォルト値, not
            ' with their separate Boolean defaults.
            If sender.Equals(.CheckBox3) Then
                If .CheckBox3.Checked Then
                    If "2" <> Mid(m看護体制_デフォルト値, 1, 1) Then
                        If "" <> mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「看護体制加算(" & m看護体制_デフォルト値 & ")」と異なる値を設定しました")
                        End If
                    End If
                End If
            End If
            If sender.Equals(.CheckBox4) Then
                If .CheckBox4.Checked Then
                    If "2" <> Mid(m看護体制_デフォルト値, 1, 1) Then
                        If "" <> mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「看護体制加算(" & m看護体制_デフォルト値 & ")」と異なる値を設定しました")
                        End If
                    End If
                End If
            End If
            If sender.Equals(.CheckBox6) Then
                If .CheckBox6.Checked Then
                    If "2" <> Mid(m緊急短期入所受入確保加算_デフォルト値, 1, 1) Then
                        If "" <> mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「緊急短期入所受入確保加算(" & m緊急短期入所受入確保加算_デフォルト値 & ")」と異なる値を設定しました")
                        End If
                    End If
                End If
            End If

            ' Unticking a box here raises CheckedChanged again, so this handler runs once more for
            ' the unticked box and recalculates before the outer call finishes and recalculates a
            ' second time.
            If sender.Equals(クライアントForm.chk緊急短期入所受入加算) Then
                If クライアントForm.chk緊急短期入所受入加算.Checked Then
                    If クライアントForm.chk認知症行動心理症状緊急対応加算.Checked Then
                        MsgBox("認知症行動・心理症状緊急対応加算と、緊急短期入所受入加算は、同時には算定できません。")
                        クライアントForm.chk緊急短期入所受入加算.Checked = False
                    End If

                End If
            End If

            ' Dementia emergency response cannot be combined with either emergency short-stay
            ' acceptance or young-onset dementia acceptance. Whichever box was ticked last is
            ' unticked.
            If sender.Equals(クライアントForm.chk認知症行動心理症状緊急対応加算) Then
                If クライアントForm.chk認知症行動心理症状緊急対応加算.Checked Then
                    If クライアントForm.chk緊急短期入所受入加算.Checked Then
                        MsgBox("緊急短期入所受入加算と、認知症行動・心理症状緊急対応加算は、同時には算定できません。")
                        クライアントForm.chk認知症行動心理症状緊急対応加算.Checked = False
                    End If
                    If クライアントForm.chk若年性認知症ケア加算.Checked Then
                        MsgBox("若年性認知症利用者受入加算加算と、認知症行動・心理症状緊急対応加算は、同時には算定できません。")
                        クライアントForm.chk認知症行動心理症状緊急対応加算.Checked = False
                    End If
                End If

            End If
            If sender.Equals(クライアントForm.chk若年性認知症ケア加算) Then
                If クライアントForm.chk若年性認知症ケア加算.Checked Then
                    If クライアントForm.chk認知症行動心理症状緊急対応加算.Checked Then
                        MsgBox("認知症行動・心理症状緊急対応加算と、若年性認知症利用者受入加算は、同時には算定できません。")
                        クライアントForm.chk若年性認知症ケア加算.Checked = False
                    End If
                End If

            End If

        End With


        ' Every checkbox change, even one that is reverted above, ends with a recalculation and an
        ' office list refresh.
        Call InvokeScreen2Data()
        m事業所リスト.RefreshJigyosyoList()
    End Sub

    ''' <summary>
    ''' Wires all eight add-on checkboxes to the one shared handler; the radio buttons and the combo
    ''' box are not wired here.
    ''' </summary>
    Private Sub AddHandler_Sub()

        AddHandler クライアントForm.chk在宅中重度者受入加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk機能訓練体制加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.CheckBox3.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.CheckBox4.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk緊急短期入所受入加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk認知症行動心理症状緊急対応加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk若年性認知症ケア加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.CheckBox6.CheckedChanged, AddressOf クライアントForm_Value_Changed


    End Sub

    ''' <summary>
    ''' The base class handles the time text first, then the schedule is recalculated unless a
    ''' recalculation or the first display is already running.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)

        If Not mIsScreen2Dataの処理中 Then
            Call InvokeScreen2Data()
        End If

    End Sub

    ''' <summary>
    ''' A calendar click is applied by the base class first, so the recalculation then sees the
    ''' updated dates.
    ''' </summary>
    Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)

        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)

        If Not mIsScreen2Dataの処理中 Then
            Call InvokeScreen2Data()
        End If

    End Sub

End Class
