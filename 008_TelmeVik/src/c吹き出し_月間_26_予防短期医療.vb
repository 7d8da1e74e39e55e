''' <summary>
''' Drives the edit popup for one monthly short-term medical schedule entry by exposing the controls
''' of f吹き出し_26_予防短期医療 to the shared base screen logic through overriding properties. The
''' constructor creates the form, registers it as Run's current client form, wires two checkbox
''' handlers and wraps the control list, user info and incoming schedule in mData. Startup runs
''' クライアントForm_Myプログラム開始 and then 初期表示処理. After that, edits to the time, the calendar or the
''' checkboxes call InvokeScreen2Data, which rebuilds the schedule and computes units through the
''' base class. The flag mIsScreen2Dataの処理中 is shared by all these paths: while it is True,
''' recomputation and default setting are skipped, so control changes made by the code itself do not
''' cascade.
''' </summary>
Public Class c吹き出し_月間_26_予防短期医療
    Inherits c吹き出し_画面_共通

#Region " Common data "
    ''' <summary>
    ''' Declared WithEvents and also handed to Run.クライアントForm, so this object owns the form for the
    ''' popup's lifetime; クライアントForm_Nothing clears it.
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_26_予防短期医療

    ''' <summary>
    ''' Holds the schedule being edited; other methods cast mData.スケジュールデータ back to
    ''' c月間スケジュール26_予防短期医療, and InvokeScreen2Data replaces it with each rebuilt schedule.
    ''' </summary>
    Public mData As c吹き出し_データ_共通
#End Region


#Region " Sub/Function　2つのフォームが呼び出す手続き（Custom Sub/Function） "
    ''' <summary>
    ''' Care level per day of month, indexed 1 to 31 (index 0 unused), filled once in the
    ''' constructor and read when the schedule is rebuilt.
    ''' </summary>
    Dim m要介護度リスト(31) As String
    ''' <summary>
    ''' Marks only the first and last provided days copied from the caller's list; it is passed to
    ''' 初期表示_共通.
    ''' </summary>
    Dim m提供票日付リスト() As Boolean
    Public Sub New(ByRef iスケジュールデータ As c月間スケジュール26_予防短期医療, _
                            ByRef riyosyaInf As c請求_利用者情報, ByRef i提供票_日付リスト() As Boolean)


        ' Filters the office list by this schedule's service type.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)

        クライアントForm = New f吹き出し_26_予防短期医療
        ' Keeps the previously active client form in Run.SaveクライアントForm before this popup's form
        ' becomes the current one.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = Me.クライアントForm
        ' Handlers must be attached after the form exists, because AddHandler_Sub reads its
        ' checkbox fields.
        Call AddHandler_Sub()

        ' CreateControlList is called here, after the form is created, so the list it builds can
        ' reach the form's controls.
        mData = New c吹き出し_データ_共通(CreateControlList(), riyosyaInf, iスケジュールデータ, Nothing)
        ' ReDim to 31 gives indices 0 to 31 so days index directly; every entry starts False, so a
        ' Nothing input leaves an all-False list and the calendar is left untouched.
        ReDim Me.m提供票日付リスト(31)

        ' Only a supplied list enables the calendar.
        If i提供票_日付リスト Is Nothing = False Then
            Me.クライアントForm.dateカレンダー.Enabled = True
            ' The forward pass copies up to and including the first True day. The backward pass
            ' copies down to the last True day. Days in between stay False: with 5, 10 and 20 set,
            ' only 5 and 20 end up True.
            For i As Integer = 1 To 31
                m提供票日付リスト(i) = i提供票_日付リスト(i)
                If i提供票_日付リスト(i) = True Then Exit For
            Next
            For i As Integer = 31 To 1 Step -1
                m提供票日付リスト(i) = i提供票_日付リスト(i)
                If i提供票_日付リスト(i) = True Then Exit For
            Next
        End If

        ' Reads the user's per-day care level list for days 1 to 31; index 0 is never copied.
        For i As Integer = 1 To 31
            m要介護度リスト(i) = riyosyaInf.保険証情報.要介護リスト(i)
        Next

    End Sub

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
    ''' <summary>
    ''' The calendar is the only date input; the time inputs below return Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_dateカレンダー() As MyCalendar
        Get
            Return Me.クライアントForm.dateカレンダー
        End Get
    End Property
    'mtime開始時間、mtime時間終了時間はNothingのままでよい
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
    Public Overrides ReadOnly Property 画面_若年性認知症利用者受入加算() As Windows.Forms.CheckBox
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

    Public Overrides ReadOnly Property 画面_短期_居住の種類() As Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmb居住の種類
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_ユニットケア未体制() As Windows.Forms.CheckBox
        Get
            Return Me.クライアントForm.chkユニットケア体制未整備
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_基準型() As Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton5
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_加算型Ⅰ() As Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton6
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_加算型Ⅱ() As Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton7
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_加算型Ⅲ() As Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton8
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_加算型Ⅳ() As Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton9
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_減算型() As Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton2
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_30日超スケジュール() As Windows.Forms.CheckBox
        Get
            Return Me.クライアントForm.chk30日超過スケジュール
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_事業所提供地域() As Windows.Forms.Panel
        Get
            Return Me.クライアントForm.Panel5
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし() As Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton395
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ() As Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton394
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ() As Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton393
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅲ() As Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton91
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_なし() As Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton13
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅰ() As Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton12
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅱ() As Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton11

        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅲ() As Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton10
        End Get
    End Property

    ''' <summary>
    ''' A weekly day-of-week value has no meaning for this monthly schedule, so Nothing is returned.
    ''' </summary>
    Public Overrides ReadOnly Property 週間データ用_曜日() As String
        Get
            Return Nothing
        End Get
    End Property
    ''' <summary>
    ''' Builds a fresh schedule from the chosen start and end and the selected office, copying every
    ''' other setting from the current schedule. The care level is the one stored for the start
    ''' date's day index, so a stay crossing into another care level uses the first day's value.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As c請求_基本
        Dim myNew月間スケジュール As c月間スケジュール26_予防短期医療 = Nothing
        Dim 要介護度 As String
        Dim s施設区分 As String

        'スケジュールデータ再作成
        With CType(mData.スケジュールデータ, c月間スケジュール26_予防短期医療)
            要介護度 = m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))
            ' The facility class comes from the office passed in, not from the existing schedule,
            ' so changing the office changes this value.
            s施設区分 = jjV2.詳細_介護予防短期医療_施設区分

            myNew月間スケジュール = New c月間スケジュール26_予防短期医療(fc.ToInt(.サービス種類, False), True, .更新キー, jjV2, mData.請求_利用者情報.公費リスト, _
                                               s施設区分, サービス開始日時, サービス終了日時, 要介護度, .居住の種類, _
                                               .認知症行動心理症状緊急対応, .療養食, .送迎, .有無_30日超過, .対象_XX_減算指定, _
                                               .夜勤勤務条件基準外, _
                                               .ユニットケア体制未整備, .対象_XX_サービス提供体制強化, .Is若年性認知症利用者受入加算, 加算_介護職員処遇改善加算)
        End With

        ' Returns a new object; the caller decides whether it replaces mData.スケジュールデータ.
        Return myNew月間スケジュール
    End Function
    ''' <summary>
    ''' Initializes the controls and shows the calendar before the first display pass, because
    ''' 初期表示処理 fills controls that must already exist.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With Me.クライアントForm
            '全てのコントロールを初期化（予約情報の設定に依存しない項目）
            Call Me.InitContorols()

            '全てのコントロール生成後、コントロールの表示設定
            'picタイトル非表示だと、生成がうまくいかない。。。現状では必須
            .dateカレンダー.Visible = True  'Visibleの表示設定は事前に行う必要あり

        End With
        ' Runs last, after every control has been created and made visible.
        Call 初期表示処理()
    End Sub

    ''' <summary>
    ''' Drops only this object's reference to the form; the form itself is not closed here.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function
    ''' <summary>
    ''' Always accepts the data, for both new and existing entries.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Asserts that office data is present, then returns True with an empty error list.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        Call fc._Assert(Not iキャッシュ_データ Is Nothing, "プロパティ確認：事業所情報がNothing")
        errItems = New List(Of String)
        事業所情報_プロパティ_確認 = True

        Dim s As String = "減算指定"
        With CType(Me.mData.スケジュールデータ, c月間スケジュール26_予防短期医療)
        End With
        With iキャッシュ_データ
        End With

    End Function
#End Region


    ''' <summary>
    ''' Applies the saved office's defaults, lets the shared code fill the screen, then runs one
    ''' full recomputation and refreshes the office list.
    ''' </summary>
    Public Sub 初期表示処理()
        Dim s As c月間スケジュール26_予防短期医療
        Dim jjV2 As cCashJigyosyo
        With Me.クライアントForm
            s = CType(Me.mData.スケジュールデータ, c月間スケジュール26_予防短期医療)
            ' An empty office key means no office is chosen yet, so office defaults are skipped.
            If s.FK_事業所 <> "" Then
                jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(s.FK_事業所)
                ' The flag is cleared only around this call, because the defaults routine exits
                ' early while it is True.
                mIsScreen2Dataの処理中 = False
                Call クライアントForm_事業所選択後のデフォルト値を設定(jjV2)
                ' Set again so the control changes made by 初期表示_共通 do not each trigger a
                ' recomputation.
                mIsScreen2Dataの処理中 = True
            End If
            Call 初期表示_共通(m提供票日付リスト)

            ' From here on, user edits are allowed to trigger recomputation.
            mIsScreen2Dataの処理中 = False

            Call InvokeScreen2Data()

        End With
        Call m事業所リスト.RefreshJigyosyoList()

    End Sub
    ''' <summary>
    ''' Starts True so that events raised while the form is being built and filled are ignored;
    ''' 初期表示処理 is what first clears it.
    ''' </summary>
    Dim mIsScreen2Dataの処理中 As Boolean = True
    ''' <summary>
    ''' Re-entrancy guard: a call made while a recomputation is already running returns True at
    ''' once, so control updates made inside do not recurse.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        If mIsScreen2Dataの処理中 = True Then Return True
        mIsScreen2Dataの処理中 = True
        MyBase.InvokeScreen2Data()

        '専用領域------------------------------------------------------------- 
        Dim s文字 As String = ""
        Dim sサービスコード As String
        Dim sErr As String
        Dim idate As Date
        Dim s施設区分 As String
        With CType(mData.スケジュールデータ, c月間スケジュール26_予防短期医療)
            sサービスコード = ""
            With Me.クライアントForm
                ' OK stays disabled until the recomputation re-enables it.
                .btnOK.Enabled = False
            End With

            ' The service code is cleared before the rebuild.
            .サービスコード = sサービスコード

            '計算に必要な情報が不足していると、エラーメッセージが表示される
            sErr = ""

            If sErr <> "" Then
                .ErrMsg = sErr

                'エラーなら、単位数は空白にして終了
                With Me.クライアントForm
                    .lblMsg.Text = sErr
                    .lbl単位数.Text = ""
                    .picタイトル.Refresh()
                End With
            Else
                '単位数の計算が成功した時は必ず、スケジュールデータの再作成が必要!

                mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
            End If
        End With
        ' Cleared only on the normal path, which allows the next user edit to recompute.
        mIsScreen2Dataの処理中 = False
        Return True
    End Function
    Dim m施設区分 As String
    ''' <summary>
    ''' The facility class is recorded before the guard, so it is kept up to date even while
    ''' defaults are suppressed.
    ''' </summary>
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
        m施設区分 = jjV2.詳細_介護予防短期医療_施設区分
        If mIsScreen2Dataの処理中 = True Then Exit Sub

        With Me.クライアントForm
            ' Checks only the first character of the facility class: 3, 8 or B disables both
            ' dementia-related checkboxes. An empty class yields an empty Mid result, so both stay
            ' enabled.
            Dim is老健OR介護医療院 As Boolean = Mid(Me.m施設区分, 1, 1) = "3" OrElse Mid(Me.m施設区分, 1, 1) = "8" OrElse Mid(Me.m施設区分, 1, 1) = "B"
            画面_若年性認知症利用者受入加算.Enabled = Not is老健OR介護医療院
            画面_短期_認知症緊急対応加算.Enabled = Not is老健OR介護医療院
        End With
    End Sub
    ''' <summary>
    ''' Keeps the two dementia-related checkboxes mutually exclusive, then recomputes and refreshes
    ''' the office list.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIsScreen2Dataの処理中 = True Then Exit Sub
        With クライアントForm
            'チェックボックス排他処理（両方にチェック駄目）
            If (sender.Equals(.chk認知症行動心理症状緊急対応加算) AndAlso .chk認知症行動心理症状緊急対応加算.Checked) Then
                If .chk若年性認知症ケア加算.Checked Then
                    MsgBox("若年性認知症利用者受入加算加算と、認知症行動・心理症状緊急対応加算は、同時には算定できません。")
                    ' Unchecking here raises CheckedChanged again. That nested call sees the box
                    ' as unchecked, skips the message, and recomputes on its own before this call
                    ' recomputes too.
                    .chk認知症行動心理症状緊急対応加算.Checked = False
                End If
            End If

            If (sender.Equals(.chk若年性認知症ケア加算) AndAlso .chk若年性認知症ケア加算.Checked) Then
                If .chk認知症行動心理症状緊急対応加算.Checked Then
                    MsgBox("認知症行動・心理症状緊急対応加算と、若年性認知症利用者受入加算は、同時には算定できません。")
                    .chk若年性認知症ケア加算.Checked = False
                End If
            End If

        End With

        Call InvokeScreen2Data()
        Call m事業所リスト.RefreshJigyosyoList()

    End Sub
    ''' <summary>
    ''' Only these two checkboxes are wired here; both go to クライアントForm_Value_Changed.
    ''' </summary>
    Private Sub AddHandler_Sub()
        With クライアントForm
            AddHandler .chk認知症行動心理症状緊急対応加算.CheckedChanged, AddressOf Me.クライアントForm_Value_Changed
            AddHandler .chk若年性認知症ケア加算.CheckedChanged, AddressOf Me.クライアントForm_Value_Changed
        End With
    End Sub
    ''' <summary>
    ''' Base handling runs first so the new time is applied before the recomputation reads it.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If mIsScreen2Dataの処理中 = False Then Call InvokeScreen2Data()
    End Sub
    ''' <summary>
    ''' Base handling updates the selected days first; the recomputation then reads the updated
    ''' dates.
    ''' </summary>
    Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If mIsScreen2Dataの処理中 = False Then Call InvokeScreen2Data()
    End Sub
End Class
