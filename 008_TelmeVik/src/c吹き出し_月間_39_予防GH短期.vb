' Drives the speech-bubble editing dialog for one schedule entry of service type 39. It maps the
' base editor's abstract control accessors onto controls of f吹き出し_39_予防GH短期 and rebuilds the
' schedule from what is on screen. The constructor copies the provider-slip day bounds and the
' per-day care levels. クライアントForm_Myプログラム開始 then initialises the controls and calls 初期表示処理, which
' loads the saved values and clears mIsScreen2Dataの処理中. After that, changes to the three wired
' checkboxes, the time fields or the calendar go through InvokeScreen2Data, which writes the
' night-care flag and replaces mData.スケジュールデータ with a recalculated schedule.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports fc.ExcelApp


Public Class c吹き出し_月間_39_予防GH短期
    Inherits c吹き出し_画面_共通
    '-----------------------------------------------
    Public WithEvents クライアントForm As f吹き出し_39_予防GH短期
    Public mData As c吹き出し_データ_共通 '//20231106

    ''' <summary>
    ''' Care level per day of month. Indexes 1 to 31 are filled from the user's insurance info in
    ''' the constructor and index 0 stays unset; Createサービス種類別スケジュール reads the entry for the service
    ''' start date.
    ''' </summary>
    Private m要介護度リスト(31) As String

    ''' <summary>
    ''' Calendar day flags passed to 初期表示_共通. Only days 1 to 31 are used, and the array stays all
    ''' False when the constructor receives Nothing.
    ''' </summary>
    Private m提供票日付リスト() As Boolean

    ''' <summary>
    ''' Starts True, so handlers fired while the constructor and 初期表示処理 fill the form do nothing.
    ''' InvokeScreen2Data also sets it while it runs, so control changes it makes do not re-enter
    ''' it.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True
    Private m認知症専門ケア加算_デフォルト値 As String '20210420
    ''' <summary>
    ''' A first character of "2" in this provider default means night care is on. It sets the
    ''' checkbox default and decides whether checking the box by hand shows a warning.
    ''' </summary>
    Private m夜間ケア加算_デフォルト値 As String '20211221

    ''' <summary>
    ''' Makes the new form Run.クライアントForm after keeping the previous one in Run.SaveクライアントForm. It
    ''' wires the checkbox handlers before building mData, then copies the date and care-level data.
    ''' Both incoming arrays are read at indexes 1 to 31, so each needs at least 32 elements.
    ''' </summary>
    Public Sub New(ByRef iスケジュールデータ As c月間スケジュール39_予防GH短期, ByRef riyosyaInf As c請求_利用者情報, ByRef i提供票_日付リスト() As Boolean)
        MyBase.New()
        ' The schedule's service type string decides which providers the provider list offers.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False) '//20231102
        クライアントForm = New f吹き出し_39_予防GH短期()

        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        AddHandler_Sub()

        mData = New c吹き出し_データ_共通(MyBase.CreateControlList, riyosyaInf, iスケジュールデータ, Nothing)

        Dim n, i, j, k As Integer

        '--------------------------------------------
        '初期表示日付
        ReDim m提供票日付リスト(31)

        ' The two loops copy only the leading run of days up to the first marked day and the
        ' trailing run back from the last marked day, so the days in between keep the ReDim
        ' default of False. Example: input marked on days 5, 10 and 20 gives True only on days 5
        ' and 20. With no marked day, both loops copy all 31 False values.
        If Not i提供票_日付リスト Is Nothing Then
            クライアントForm.dateカレンダー.Enabled = True
            For n = 1 To 31
                m提供票日付リスト(n) = i提供票_日付リスト(n)
                If i提供票_日付リスト(n) Then
                    Exit For
                End If
            Next

            For n = 31 To 1 Step -1
                m提供票日付リスト(n) = i提供票_日付リスト(n)
                If i提供票_日付リスト(n) Then
                    Exit For
                End If
            Next
        End If

        '要介護度
        '   初期表示日付は契約日付されている
        '------------------------------
        For n = 1 To 31
            m要介護度リスト(n) = riyosyaInf.保険証情報.要介護リスト(n)
        Next

    End Sub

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
    ''' <summary>
    ''' This service type has no start or end time entry, so both time accessors give the base class
    ''' Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_text開始時間 As MyTime
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_text終了時間 As MyTime
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl時間間隔 As Label
        Get
            Return クライアントForm.lblDuration
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl開始日 As My3Dパネル
        Get
            Return クライアントForm.lbl期間_開始日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl終了日 As My3Dパネル
        Get
            Return クライアントForm.lbl期間_終了日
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
            Return クライアントForm.btnCancel
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_削除_ボタン As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn削除
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ツールチップ As ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_認知症緊急対応加算 As CheckBox
        Get
            Return クライアントForm.chk認知症緊急対応加算
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_若年性認知症利用者受入加算 As CheckBox
        Get
            Return クライアントForm.chk若年性認知症ケア加算
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_なし As RadioButton
        Get
            Return クライアントForm.radio減算_なし
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_定員超過 As RadioButton
        Get
            Return クライアントForm.radio減算_定員超過
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_職員欠員 As RadioButton
        Get
            Return クライアントForm.radio減算_職員欠員
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_基準型 As RadioButton '20140530
        Get
            Return クライアントForm.RadioButton5
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_減算型 As RadioButton '20140530
        Get
            Return クライアントForm.RadioButton6
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_30日超スケジュール As CheckBox
        Get
            Return クライアントForm.chk30日超過スケジュール
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_事業所提供地域 As Panel '20181217
        Get
            Return クライアントForm.Panel1
        End Get
    End Property
    '-------------------------------------------------------------------
    'サービス提供強化加算
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし As RadioButton
        Get
            ' The numbered buttons run in reverse order: RadioButton4 is none, RadioButton3 level
            ' Ⅰ, RadioButton2 level Ⅱ and RadioButton1 level Ⅲ.
            Return クライアントForm.RadioButton4
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ As RadioButton
        Get
            Return クライアントForm.RadioButton3
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ As RadioButton
        Get
            Return クライアントForm.RadioButton2
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅲ As RadioButton
        Get
            Return クライアントForm.RadioButton1
        End Get
    End Property
    '-------------------------------------------------------------------
    '介護職員処遇改善加算
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_なし As RadioButton
        Get
            ' Same reverse order as above: RadioButton13 is none, followed by RadioButton12, 11
            ' and 10 for levels Ⅰ to Ⅲ.
            Return クライアントForm.RadioButton13
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅰ As RadioButton
        Get
            Return クライアントForm.RadioButton12
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅱ As RadioButton
        Get
            Return クライアントForm.RadioButton11
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅲ As RadioButton
        Get
            Return クライアントForm.RadioButton10
        End Get
    End Property

    Public Overrides ReadOnly Property 週間データ用_曜日 As String
        Get
            ' This editor supplies no weekday for weekly data.
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Builds a new schedule from the edited period and the chosen provider, always passing True as
    ''' the second argument. It copies every addition and reduction flag from the current schedule
    ''' data and takes the care level for the start date's day from m要介護度リスト.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(サービス開始日時 As Date, サービス終了日時 As Date, jjV2 As cCashJigyosyo) As c請求_基本

        Dim sk1 As c月間スケジュール39_予防GH短期 = Nothing
        Dim iスケジュールデータ As c月間スケジュール39_予防GH短期
        iスケジュールデータ = Me.mData.スケジュールデータ

        Dim i要介護度 As String
        ' The value from 日付D_Int indexes the per-day care-level array, so it has to fall within 0
        ' to 31.
        i要介護度 = Me.m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))

        sk1 = New c月間スケジュール39_予防GH短期(fc.ToInt(iスケジュールデータ.サービス種類, False) _
                                                  , True _
                                                  , iスケジュールデータ.更新キー _
                                                  , jjV2 _
                                                  , Me.mData.請求_利用者情報.公費リスト _
                                                  , サービス開始日時 _
                                                  , サービス終了日時 _
                                                  , i要介護度 _
                                                  , iスケジュールデータ.夜間ケア加算 _
                                                  , iスケジュールデータ.認知症行動心理症状緊急対応 _
                                                  , iスケジュールデータ.有無_30日超過 _
                                                  , iスケジュールデータ.対象_XX_減算指定 _
                                                  , iスケジュールデータ.夜勤勤務条件基準外 _
                                                  , iスケジュールデータ.対象_XX_サービス提供体制強化 _
                                                  , iスケジュールデータ.Is若年性認知症利用者受入加算 _
                                                  , 加算_介護職員処遇改善加算 _
                                                  )

        Return sk1

    End Function

    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' InitContorols runs and the calendar is made visible before 初期表示処理 loads the saved
        ' schedule into the controls.
        With Me.クライアントForm
            '----------------------------------
            'Cash dataを設定
            '----------------------------------
            InitContorols()

            '-----------------------------------------
            'カレンダー印刷対応 start
            .dateカレンダー.Visible = True
            'カレンダー印刷対応 end

        End With
        '----------------------------------
        'フォームを表示
        '----------------------------------
        初期表示処理()

    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Me.mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As Form
        Return Me.クライアントForm
    End Function

    ''' <summary>
    ''' This service type adds no validation of its own, so every entry is accepted.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        '-------------------
        '事業所　プロパティ確認
        '-------------------
        fc._Assert(Not iキャッシュ_データ Is Nothing, "プロパティ確認：事業所情報がNothing")
        ' errItems is always replaced by a new empty list and the result stays True, so callers
        ' see no errors for this service type.
        errItems = New List(Of String)

        '-----------------------------
        '加算　なし　あり
        Dim r値 As Boolean = True
        Dim str As String = "減算指定"

        With Me.mData.スケジュールデータ
        End With

        With iキャッシュ_データ
        End With


        Return r値
    End Function

    Public Sub 初期表示処理()
        '-------------------
        'データから画面に表示
        '-------------------
        With Me.クライアントForm
            Dim sk1 As c月間スケジュール39_予防GH短期 = Me.mData.スケジュールデータ

            ' mIsScreen2Dataの処理中 is still True here, so the provider call only records the
            ' defaults and leaves the checkbox alone. The next line then shows the saved
            ' schedule's own night-care value rather than the provider default.
            If sk1.FK_事業所 <> "" Then
                クライアントForm_事業所選択後のデフォルト値を設定(mCashManager.Get_サービス事業所情報_PK_Key(sk1.FK_事業所))
            End If
            .chk夜間ケア加算.Checked = "2" = Mid(sk1.夜間ケア加算, 1, 1)

            初期表示_共通(Me.m提供票日付リスト)

            ' The flag must be cleared before InvokeScreen2Data, because that method returns at
            ' once while the flag is set. This first call computes the units for the loaded
            ' values.
            mIsScreen2Dataの処理中 = False
            InvokeScreen2Data()

        End With

        '-------------------------------
        m事業所リスト.RefreshJigyosyoList()
    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean
        ' Re-entry guard: returns True without doing anything while the initial display or another
        ' recalculation is running.
        If mIsScreen2Dataの処理中 = True Then Return True

        mIsScreen2Dataの処理中 = True

        MyBase.InvokeScreen2Data()

        Dim msgErr As String = ""

        Dim strTemp As String
        Dim strCode As String
        With CType(Me.mData.スケジュールデータ, c月間スケジュール39_予防GH短期)
            '夜間ケア加算
            strTemp = "1.なし"

            '----------------------------------------
            '20140317 サービスコード
            strCode = ""

            With Me.クライアントForm
                .btnOK.Enabled = False
                If .chk夜間ケア加算.Checked Then
                    strTemp = "2.あり"
                End If
            End With
            ' The checkbox maps to the stored codes "1.なし" and "2.あり". Their first character is
            ' what 初期表示処理 and the provider default compare with "2".
            .夜間ケア加算 = strTemp

            ' サービスコード is reset to an empty string on every recalculation.
            .サービスコード = strCode
            '-------------------------------------

            '------------------------------------------
            msgErr = ""

            ' A non-empty message is stored on the schedule and shown with the unit count cleared,
            ' and no recalculation happens. Otherwise the schedule object is replaced by the one
            ' クライアントForm_スケジュール再作成と単位数計算 returns.
            If msgErr <> "" Then
                .ErrMsg = msgErr

                With Me.クライアントForm
                    .lblMsg.Text = msgErr
                    .lbl単位数.Text = ""
                    .picタイトル.Refresh()
                End With
            Else
                '单位数計算
                Me.mData.スケジュールデータ = Me.クライアントForm_スケジュール再作成と単位数計算()
            End If

            '------------------------------------
        End With

        mIsScreen2Dataの処理中 = False

        Return True

    End Function

    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)

        ' The defaults are recorded even while the flag is set, so later warnings in
        ' クライアントForm_Value_Changed compare against the provider selected most recently.
        m認知症専門ケア加算_デフォルト値 = jjV2.詳細_介護予防短期痴呆共同_認知症専門ケア加算
        m夜間ケア加算_デフォルト値 = jjV2.詳細_介護予防短期痴呆共同_夜間ケア加算 '20211221

        If mIsScreen2Dataの処理中 = True Then Exit Sub

        ' If Checked actually changes, CheckedChanged fires and クライアントForm_Value_Changed
        ' recalculates. No warning appears, because the box now matches the default.
        Me.クライアントForm.chk夜間ケア加算.Checked = "2" = Mid(Me.m夜間ケア加算_デフォルト値, 1, 1) '20211221

    End Sub

    Private Sub クライアントForm_Value_Changed(sender As Object, e As EventArgs)
        Dim msg As String = ""

        If mIsScreen2Dataの処理中 = True Then Exit Sub

        With Me.クライアントForm

            If sender.Equals(.chk夜間ケア加算) Then
                ' A warning appears only when the box is checked, the provider default is not "2"
                ' and a provider is set on the schedule. Unchecking never warns.
                If .chk夜間ケア加算.Checked AndAlso "2" <> Mid(Me.m夜間ケア加算_デフォルト値, 1, 1) Then
                    If Me.mData.スケジュールデータ.FK_事業所 <> "" Then
                        msg = "事業所情報の「夜間ケア加算(" & Me.m夜間ケア加算_デフォルト値 & ")」と異なる値を設定しました"
                        ShowMsg(msg, MsgBoxStyle.OkOnly)
                    End If
                End If

            End If
            '認知症行動心理行動緊急対応 '20230406
            If sender.Equals(.chk認知症緊急対応加算) Then
                ' The two dementia additions exclude each other. Checking one while the other is
                ' on shows a message and unchecks the box just checked. That uncheck fires
                ' CheckedChanged again, so a nested call recalculates before this call
                ' recalculates as well.
                If .chk認知症緊急対応加算.Checked Then
                    If .chk若年性認知症ケア加算.Checked Then
                        MsgBox("若年性認知症利用者受け入れ加算と、認知症行動・心理症状緊急対応加算は、同時には算定できません。")
                        .chk認知症緊急対応加算.Checked = False
                    End If
                Else
                End If
            End If
            If sender.Equals(.chk若年性認知症ケア加算) Then
                If .chk若年性認知症ケア加算.Checked Then
                    If .chk認知症緊急対応加算.Checked Then
                        MsgBox("認知症行動・心理症状緊急対応加算と、若年性認知症利用者受け入れ加算は、同時には算定できません。")
                        .chk若年性認知症ケア加算.Checked = False
                    End If
                Else
                End If
            End If

        End With
        ' Every change that gets past the guard rebuilds the schedule and then refreshes the
        ' provider list.
        InvokeScreen2Data()
        m事業所リスト.RefreshJigyosyoList()

    End Sub

    ''' <summary>
    ''' Only the three checkboxes are wired here; time and calendar changes arrive through the
    ''' overridden base handlers.
    ''' </summary>
    Private Sub AddHandler_Sub()

        AddHandler クライアントForm.chk夜間ケア加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk認知症緊急対応加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk若年性認知症ケア加算.CheckedChanged, AddressOf クライアントForm_Value_Changed

    End Sub

    Public Overrides Sub クライアントForm_XX_時間_TextChanged(sender As Object, e As EventArgs)
        ' The base handler runs first, and the schedule is rebuilt afterwards unless initial
        ' display or a recalculation is under way.
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)

        If mIsScreen2Dataの処理中 = True Then Exit Sub

        InvokeScreen2Data()

    End Sub

    Public Overrides Sub クライアントForm_Clickカレンダー日付(sender As MyCalendar, clickDate As Date, dayList() As Boolean)
        ' Same order as the time handler: the base class first processes the clicked date and the
        ' day list, then the schedule is recalculated.
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)

        If mIsScreen2Dataの処理中 = True Then Exit Sub

        InvokeScreen2Data()

    End Sub

End Class
