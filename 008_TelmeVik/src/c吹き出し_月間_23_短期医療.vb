' Drives the monthly short-stay medical entry bubble: it binds the base screen class's abstract
' control accessors to f吹き出し_23_短期医療 controls, keeps the schedule in mData, and rebuilds that
' schedule when inputs change. The constructor creates the form, copies care levels and
' provider-sheet dates, and wires three add-on checkboxes; クライアントForm_Myプログラム開始 then initialises
' controls and calls 初期表示処理. Each change handler here ends in InvokeScreen2Data, which writes the
' emergency-admission flag into the schedule and swaps in a recalculated one. The shared flag
' mIsScreen2Dataの処理中 starts True, so events raised during setup are ignored until 初期表示処理 clears
' it.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic
Public Class c吹き出し_月間_23_短期医療
    Inherits c吹き出し_画面_共通

    Public WithEvents クライアントForm As f吹き出し_23_短期医療
    'データストレージクラス()
    Public mData As c吹き出し_データ_共通
    ''' <summary>
    ''' Care level per day of month, indexed 1 to 31 (index 0 unused), filled in the constructor and
    ''' read by Createサービス種類別スケジュール using the start date's day.
    ''' </summary>
    Private m要介護度リスト(31) As String
    ''' <summary>
    ''' Provider-sheet day flags, indexed 1 to 31, passed to 初期表示_共通 during the initial display.
    ''' </summary>
    Private m提供票日付リスト() As Boolean
    ''' <summary>
    ''' Suppression flag shared by every handler: while True, InvokeScreen2Data returns at once and
    ''' change events are ignored; it also acts as the re-entry guard during a recalculation.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True
    ''' <summary>
    ''' Facility category of the selected provider; its first character decides which dementia
    ''' add-ons are enabled.
    ''' </summary>
    Private m施設区分 As String

    '画面上の構成要素--------------BEGIN
    Public Overrides ReadOnly Property 画面_base背景() As System.Windows.Forms.PictureBox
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
            ' This screen has no start or end time inputs, so both time accessors return Nothing.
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
            Return Me.クライアントForm.lblDuration
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl開始日() As My3Dパネル
        Get
            Return Me.クライアントForm.lbl期間_開始日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl終了日() As My3Dパネル
        Get
            Return Me.クライアントForm.lbl期間_終了日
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
            Return クライアントForm.lbl事業所名称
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

    Public Overrides ReadOnly Property 画面_減算指定_なし() As RadioButton
        Get
            Return Me.クライアントForm.radio減算_なし
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_減算指定_定員超過() As RadioButton
        Get
            Return Me.クライアントForm.radio減算_定員超過
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_減算指定_職員欠員() As RadioButton
        Get
            Return Me.クライアントForm.radio減算_職員欠員
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_居住の種類() As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmb居住の種類
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_ユニットケア未体制() As CheckBox
        Get
            Return Me.クライアントForm.chkユニットケア体制未整備
        End Get
    End Property

    ''' <summary>
    ''' The night-shift, service-enhancement, day-trip and staff-improvement options map to
    ''' generically named designer radio buttons; the pairing exists only in these getters.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_基準型() As RadioButton
        Get
            Return Me.クライアントForm.RadioButton5
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_加算型Ⅰ() As RadioButton
        Get
            Return Me.クライアントForm.RadioButton6
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_加算型Ⅱ() As RadioButton
        Get
            Return Me.クライアントForm.RadioButton7
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_加算型Ⅲ() As RadioButton
        Get
            Return Me.クライアントForm.RadioButton8
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_加算型Ⅳ() As RadioButton
        Get
            Return Me.クライアントForm.RadioButton9
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_減算型() As RadioButton
        Get
            Return Me.クライアントForm.RadioButton2
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_30日超スケジュール() As CheckBox
        Get
            Return Me.クライアントForm.chk30日超過スケジュール
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_事業所提供地域() As Panel
        Get
            Return Me.クライアントForm.Panel5
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし() As RadioButton
        Get
            Return Me.クライアントForm.RadioButton395
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ() As RadioButton
        Get
            Return Me.クライアントForm.RadioButton394
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ() As RadioButton
        Get
            Return Me.クライアントForm.RadioButton393
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅲ() As RadioButton
        Get
            Return Me.クライアントForm.RadioButton91
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_日帰りショート() As CheckBox
        Get
            Return Me.クライアントForm.chk日帰りショート
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_日帰り_4H未満() As RadioButton
        Get
            Return Me.クライアントForm.RadioButton4
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_日帰り_6H未満() As RadioButton
        Get
            Return Me.クライアントForm.RadioButton3
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_日帰り_8H未満() As RadioButton
        Get
            Return Me.クライアントForm.RadioButton1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_なし() As RadioButton
        Get
            Return Me.クライアントForm.RadioButton13
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅰ() As RadioButton
        Get
            Return Me.クライアントForm.RadioButton12
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅱ() As RadioButton
        Get
            Return Me.クライアントForm.RadioButton11
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅲ() As RadioButton
        Get
            Return Me.クライアントForm.RadioButton10
        End Get
    End Property


    '画面上の構成要素--------------END

    Public Overrides ReadOnly Property 週間データ用_曜日() As String
        Get
            ' Weekday text is for weekly data and is Nothing on this monthly screen.
            Return Nothing
        End Get
    End Property

    Public Sub New(ByRef iスケジュールデータ As c月間スケジュール23_短期医療, _
       ByRef riyosyaInf As c請求_利用者情報, ByRef i提供票_日付リスト() As Boolean)
        ' Converts the schedule's service type to a number and stores it in the provider list's
        ' option before the form exists.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)
        'フォーム生成------
        Me.クライアントForm = New f吹き出し_23_短期医療
        ' The previous global client form is kept in Run.SaveクライアントForm before this new form takes
        ' its place.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm

        ' Handlers are attached before mData exists; this works because mIsScreen2Dataの処理中 starts
        ' True and the handler exits at once.
        AddHandler_Sub()

        '画面上の各コントロールをリストで持つように()
        Dim cont As System.Collections.Generic.List(Of cItemData)
        cont = Me.CreateControlList
        '請求データを読み込む()
        mData = New c吹き出し_データ_共通(cont, riyosyaInf, iスケジュールデータ, Nothing)

        ' Sized 0 to 31 so days can be indexed directly; every entry starts False.
        ReDim m提供票日付リスト(31)
        ' With no source list all days stay False; the source must also have indexes up to 31.
        If Not i提供票_日付リスト Is Nothing Then
            Me.クライアントForm.dateカレンダー.Enabled = True
            ' Copies from day 1 up to and including the first True day, then from day 31 down to
            ' the last True day. Example: source True on days 5, 10 and 20 gives copies of days
            ' 1–5 and 20–31, so day 10 keeps its initial False.
            For i As Integer = 1 To 31
                m提供票日付リスト(i) = i提供票_日付リスト(i)
                If i提供票_日付リスト(i) = True Then Exit For
            Next

            For i As Integer = 31 To 1 Step -1
                m提供票日付リスト(i) = i提供票_日付リスト(i)
                If i提供票_日付リスト(i) = True Then Exit For
            Next
        End If

        ' Reads all 31 days from the insurance card's care-level list; a shorter list would throw
        ' here.
        For i As Integer = 1 To 31
            m要介護度リスト(i) = riyosyaInf.保険証情報.要介護リスト(i)
        Next
    End Sub

    ''' <summary>
    ''' Builds a replacement schedule for the given period. The care level is the one for the start
    ''' date's day (a start on the 7th uses m要介護度リスト(7)), and the facility category comes from the
    ''' passed provider. The update key and all add-on settings are copied from the current schedule
    ''' in mData.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As c請求_基本
        Dim addItem1 As c月間スケジュール23_短期医療 = Nothing
        Dim 要介護度, 施設区分 As String

        Dim 現在のスケジュール As c月間スケジュール23_短期医療 = mData.スケジュールデータ
        要介護度 = m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))
        施設区分 = jjV2.詳細_短期医療_施設区分

        '新規月間スケジュールを作成して返す。
        addItem1 = New c月間スケジュール23_短期医療(fc.ToInt(現在のスケジュール.サービス種類, False), True, 現在のスケジュール.更新キー, jjV2, mData.請求_利用者情報.公費リスト, _
             施設区分, サービス開始日時, サービス終了日時, 要介護度, 現在のスケジュール.居住の種類, 現在のスケジュール.認知症行動心理症状緊急対応, 現在のスケジュール.有無_日帰りショート, _
            現在のスケジュール.療養食, 現在のスケジュール.送迎, 現在のスケジュール.有無_30日超過, 現在のスケジュール.対象_XX_減算指定, _
            現在のスケジュール.夜勤勤務条件基準外, _
            現在のスケジュール.ユニットケア体制未整備, _
            現在のスケジュール.対象_XX_サービス提供体制強化, _
            現在のスケジュール.Is若年性認知症利用者受入加算, _
            現在のスケジュール.緊急短期入所受入加算, _
            加算_介護職員処遇改善加算)

        Return addItem1

    End Function

    ''' <summary>
    ''' Order matters: controls are initialised and the calendar shown before 初期表示処理 loads values
    ''' and runs the first recalculation.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With Me.クライアントForm
            'クライアントFormを初期化()
            Me.InitContorols()
            'スケジュール設定項目を非表示()
            .dateカレンダー.Visible = True
        End With

        Call 初期表示処理()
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
    ''' Performs no checks here and accepts every entry.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Asserts a provider was passed, replaces errItems with a new empty list and returns True; no
    ''' provider properties are tested.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        fc._Assert(Not (iキャッシュ_データ Is Nothing), "プロパティ確認：事業所情報がNothing")
        errItems = New List(Of String)
        Dim ret As Boolean = True
        Dim sche As c月間スケジュール23_短期医療 = mData.スケジュールデータ
        With iキャッシュ_データ
        End With
        Return ret
    End Function

    ''' <summary>
    ''' Runs once after form start-up with mIsScreen2Dataの処理中 still True from construction, so
    ''' control changes made here raise no recalculation until the flag is cleared below.
    ''' </summary>
    Public Sub 初期表示処理()
        Dim f As f吹き出し_23_短期医療
        Dim sche As c月間スケジュール23_短期医療

        f = クライアントForm
        sche = mData.スケジュールデータ

        'winインターフェイスから事業所を自動選択--------------------

        Dim jV2 As cCashJigyosyo
        ' An empty provider key skips auto-selection, so the dementia add-on checkboxes keep their
        ' enabled state.
        If sche.FK_事業所 <> "" Then
            jV2 = mCashManager.Get_サービス事業所情報_PK_Key(sche.FK_事業所)
            ' The defaults routine exits while the flag is True, so the flag is lowered only for
            ' that call and raised again to keep suppressing change events.
            Me.mIsScreen2Dataの処理中 = False
            Me.クライアントForm_事業所選択後のデフォルト値を設定(jV2)
            Me.mIsScreen2Dataの処理中 = True
        End If

        ' Checkを更新()
        f.chk緊急短期入所受入加算.Checked = (2 = fc.ToInt(sche.緊急短期入所受入加算, False))
        Call 初期表示_共通(m提供票日付リスト)

        ' From here on, user edits trigger recalculation; the explicit call then produces the
        ' first unit count.
        mIsScreen2Dataの処理中 = False
        InvokeScreen2Data()

        f = Nothing
        m事業所リスト.RefreshJigyosyoList()
    End Sub

    ''' <summary>
    ''' Recomputes the schedule from the screen. Re-entry, such as a checkbox change raised during
    ''' the rebuild, is ignored while the flag is set. The flag is cleared again at the end.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        If Me.mIsScreen2Dataの処理中 = True Then Return True
        Me.mIsScreen2Dataの処理中 = True
        MyBase.InvokeScreen2Data()

        Dim 加算 As String = ""
        Dim rrr As String = "1.なし"
        Dim SCH As c月間スケジュール23_短期医療
        Dim サービスコード As String
        Dim qq As String

        SCH = mData.スケジュールデータ
        サービスコード = ""

        With Me.クライアントForm

            If .chk緊急短期入所受入加算.Checked = True Then
                rrr = "2.あり"
            End If

            ' OK stays disabled after this method; nothing here enables it again.
            .btnOK.Enabled = False

        End With

        qq = ""
        ' Written before the rebuild because Createサービス種類別スケジュール copies 緊急短期入所受入加算 from the
        ' current schedule in mData.
        SCH.緊急短期入所受入加算 = rrr
        SCH.サービスコード = サービスコード

        If qq <> "" Then
            SCH.ErrMsg = qq
            With Me.クライアントForm
                .lblMsg.Text = qq
                .lbl単位数.Text = ""
                .picタイトル.Refresh()
            End With
        Else
            ' The rebuilt schedule replaces the one in mData, so SCH refers to the old object from
            ' here on.
            mData.スケジュールデータ = Me.クライアントForm_スケジュール再作成と単位数計算()
        End If

        SCH = Nothing

        Me.mIsScreen2Dataの処理中 = False
        Return True
    End Function

    ''' <summary>
    ''' Stores the facility category even while suppressed, so a later Createサービス種類別スケジュール call sees
    ''' the current provider; the enabled states change only when not suppressed.
    ''' </summary>
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
        m施設区分 = jjV2.詳細_短期医療_施設区分

        If Me.mIsScreen2Dataの処理中 Then Exit Sub

        '---新規作成時のデフォルト値-------------------------
        Dim isDisabled As Boolean
        ' Example: a category starting with "B" (or "3" or "8") disables both the young-onset
        ' dementia and the dementia emergency checkboxes; any other first character enables them.
        isDisabled = ("3" = Mid$(m施設区分, 1, 1) OrElse "8" = Mid$(m施設区分, 1, 1) OrElse "B" = Mid$(m施設区分, 1, 1))

        Me.画面_若年性認知症利用者受入加算.Enabled = Not isDisabled
        Me.画面_短期_認知症緊急対応加算.Enabled = Not isDisabled
    End Sub
    ''' <summary>
    ''' Keeps conflicting add-ons exclusive: emergency admission versus dementia emergency, and
    ''' dementia emergency versus young-onset dementia. The box just checked is the one cleared
    ''' after the message. Clearing it raises CheckedChanged again, which re-enters this handler,
    ''' now unchecked, and recalculates before this call continues.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.mIsScreen2Dataの処理中 Then Exit Sub
        Dim mySENDER As System.Windows.Forms.CheckBox
        Dim sche As c月間スケジュール23_短期医療

        With Me.クライアントForm
            If TypeOf sender Is System.Windows.Forms.CheckBox Then
                mySENDER = sender
                sche = mData.スケジュールデータ

                '-------確定のとき、チェックの数を確認する------------
                '緊急短期入所受入加算
                If mySENDER.Equals(Me.クライアントForm.chk緊急短期入所受入加算) AndAlso Me.クライアントForm.chk緊急短期入所受入加算.Checked Then
                    '認知症行動・心理症状緊急対応加算
                    If Me.クライアントForm.chk認知症行動心理症状緊急対応加算.Checked Then
                        MsgBox("緊急短期入所受入加算と、認知症行動・心理症状緊急対応加算は、同時には算定できません。")
                        Me.クライアントForm.chk緊急短期入所受入加算.Checked = False
                    End If
                    '認知症行動・心理症状緊急対応加算
                ElseIf mySENDER.Equals(Me.クライアントForm.chk認知症行動心理症状緊急対応加算) AndAlso Me.クライアントForm.chk認知症行動心理症状緊急対応加算.Checked Then
                    '緊急短期入所受入加算
                    If Me.クライアントForm.chk緊急短期入所受入加算.Checked Then
                        MsgBox("緊急短期入所受入加算と、認知症行動・心理症状緊急対応加算は、同時には算定できません。")
                        Me.クライアントForm.chk認知症行動心理症状緊急対応加算.Checked = False
                    End If
                    '若年性認知症利用者受入加算
                    If Me.クライアントForm.chk若年性認知症ケア加算.Checked Then
                        MsgBox("若年性認知症利用者受入加算加算と、認知症行動・心理症状緊急対応加算は、同時には算定できません。")
                        Me.クライアントForm.chk認知症行動心理症状緊急対応加算.Checked = False
                    End If
                End If

                ' Tested separately from the block above because young-onset dementia conflicts
                ' only with dementia emergency.
                If sender.Equals(Me.クライアントForm.chk若年性認知症ケア加算) AndAlso Me.クライアントForm.chk若年性認知症ケア加算.Checked Then
                    '認知症行動・心理症状緊急対応加算
                    If Me.クライアントForm.chk認知症行動心理症状緊急対応加算.Checked Then
                        MsgBox("認知症行動・心理症状緊急対応加算と、若年性認知症利用者受入加算は、同時には算定できません。")
                        Me.クライアントForm.chk若年性認知症ケア加算.Checked = False
                    End If
                End If
                sche = Nothing

            End If
        End With

        ' Recalculates on every checkbox change, including unchecks that need no conflict check,
        ' and then refreshes the provider list.
        Call InvokeScreen2Data()
        m事業所リスト.RefreshJigyosyoList()
    End Sub


    ''' <summary>
    ''' Only these three checkboxes are wired here; other controls reach InvokeScreen2Data through
    ''' the base class overrides below.
    ''' </summary>
    Private Sub AddHandler_Sub()
        AddHandler Me.クライアントForm.chk緊急短期入所受入加算.CheckedChanged, AddressOf Me.クライアントForm_Value_Changed
        AddHandler Me.クライアントForm.chk認知症行動心理症状緊急対応加算.CheckedChanged, AddressOf Me.クライアントForm_Value_Changed
        AddHandler Me.クライアントForm.chk若年性認知症ケア加算.CheckedChanged, AddressOf Me.クライアントForm_Value_Changed
    End Sub
    ''' <summary>
    ''' The base handler runs first; recalculation follows only outside initial display or an
    ''' ongoing recalculation.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If Me.mIsScreen2Dataの処理中 Then Exit Sub

        Call InvokeScreen2Data()
    End Sub

    ''' <summary>
    ''' The base class handles the clicked day first, then the schedule is rebuilt unless updates
    ''' are suppressed.
    ''' </summary>
    Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If Me.mIsScreen2Dataの処理中 Then Exit Sub

        Call InvokeScreen2Data()
    End Sub

End Class
