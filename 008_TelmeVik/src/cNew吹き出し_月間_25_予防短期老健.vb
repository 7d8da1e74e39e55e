''' <summary>
''' Drives the pop-up editor for one monthly schedule entry (cNew月間スケジュール25_予防短期老健). It hands the
''' form's controls to the base screen class through overriding properties, keeps the entry in
''' mData, and rebuilds the schedule whenever the user changes something. Control runs from the
''' constructor, which copies day lists and hooks events, to クライアントForm_Myプログラム開始 and 初期表示処理, then
''' to event handlers that each end in InvokeScreen2Data. All of these share the flag
''' mIsScreen2Dataの処理中: it starts True so no handler recalculates during setup, and
''' InvokeScreen2Data raises it while it runs so the control changes it causes do not re-enter. The
''' per-day individual rehabilitation choices live both in m個別リハ用日付リスト and in the schedule's
''' 個別リハ_日付リスト string, and show個別リハ_カレンダー and InvokeScreen2Data move them between the two.
''' </summary>
Public Class cNew吹き出し_月間_25_予防短期老健
    Inherits c吹き出し_画面_共通
    Public WithEvents クライアントForm As fNew吹き出し_25_予防短期老健
    Public mData As c吹き出し_データ_共通

    ''' <summary>
    ''' Per-day values indexed 1 to 31 by day number, with element 0 unused. The constructor fills
    ''' it from the insurance card's 要介護リスト, and Createサービス種類別スケジュール reads it at the start day.
    ''' </summary>
    Private m要介護度リスト(31) As String
    ''' <summary>
    ''' Sized 0 to 31 in the constructor. It stays all False when no 提供票 list is passed, and it is
    ''' handed to 初期表示_共通.
    ''' </summary>
    Private m提供票日付リスト() As Boolean
    ''' <summary>
    ''' Working copy of the days chosen for individual rehabilitation, indexed by day; it is the
    ''' array given to MyCalendar1 as its selection.
    ''' </summary>
    Private m個別リハ用日付リスト(31) As Boolean

    ''' <summary>
    ''' Setup and re-entry guard. It starts True so every handler exits early until 初期表示処理 clears
    ''' it.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True

    ''' <summary>
    ''' Facility defaults from the last facility passed to クライアントForm_事業所選択後のデフォルト値を設定, compared
    ''' with the checkbox states in クライアントForm_Value_Changed; a value counts as set when its first
    ''' character is "2".
    ''' </summary>
    Private mリハビリ強化_デフォルト値 As String
    Private m体制維持_デフォルト値 As String

    ''' <summary>
    ''' Order matters here: the form must exist before AddHandler_Sub attaches handlers to its
    ''' controls, and mData must exist before the schedule is read.
    ''' </summary>
    Public Sub New(ByRef iスケジュールデータ As cNew月間スケジュール25_予防短期老健, ByRef riyosyaInf As c請求_利用者情報, ByRef i提供票_日付リスト() As Boolean)

        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)

        クライアントForm = New fNew吹き出し_25_予防短期老健()

        ' The form currently registered in Run is kept in SaveクライアントForm before this form takes
        ' its place.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm

        AddHandler_Sub()

        mData = New c吹き出し_データ_共通(
            MyBase.CreateControlList(), riyosyaInf, iスケジュールデータ)

        '----------------------------------------
        ReDim m提供票日付リスト(31)

        ' Only the first and last True days of the 提供票 list end up True. The forward loop copies
        ' up to and including the first True day, the backward loop copies down to the last True
        ' day, and days between keep False. Example: True on days 5, 10 and 20 gives True on 5 and
        ' 20 only.
        If Not i提供票_日付リスト Is Nothing Then

            クライアントForm.dateカレンダー.Enabled = True

            For i As Integer = 1 To 31
                m提供票日付リスト(i) = i提供票_日付リスト(i)

                If i提供票_日付リスト(i) Then
                    Exit For
                End If
            Next

            For i As Integer = 31 To 1 Step -1
                m提供票日付リスト(i) = i提供票_日付リスト(i)
                If i提供票_日付リスト(i) Then
                    Exit For
                End If
            Next
        End If

        For i As Integer = 1 To 31
            m要介護度リスト(i) = riyosyaInf.保険証情報.要介護リスト(i)
        Next

        ' The stored string has one leading character followed by one character per day, so day i
        ' sits at position i + 1, and "1" means chosen. Example: day 3 is read from character 4.
        If "" <> iスケジュールデータ.個別リハ_日付リスト Then
            For i As Integer = 1 To 31
                m個別リハ用日付リスト(i) = "1" = Mid(iスケジュールデータ.個別リハ_日付リスト, i + 1, 1)
            Next

        Else

            ' With no stored day string, every day from the start day to the end day gets the same
            ' value: chosen when 個別リハ begins with "2". Example: start 10, end 12 and 個別リハ "2.あり"
            ' set days 10, 11 and 12.
            Dim d1 As Integer = fc.d日付関係.日付D_Int(iスケジュールデータ.サービス開始_日時)
            Dim d2 As Integer = fc.d日付関係.日付D_Int(iスケジュールデータ.サービス終了_日時)

            For i1 As Integer = d1 To d2
                m個別リハ用日付リスト(i1) = ("2" = Mid(iスケジュールデータ.個別リハ, 1, 1))
            Next

        End If

    End Sub

    ''' <summary>
    ''' The overriding properties below give the base class the concrete controls of this form; the
    ''' two time fields and 週間データ用_曜日 return Nothing here.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_base背景 As PictureBox
        Get
            Return クライアントForm.base背景
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_picタイトル As PictureBox
        Get
            Return クライアントForm.picタイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblサービス種類タイトル As Label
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

    Public Overrides ReadOnly Property 画面_lblMsg As Label
        Get
            Return クライアントForm.lblMsg
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl単位数 As Label
        Get
            Return クライアントForm.lbl単位数
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl事業所名称 As Label
        Get
            Return クライアントForm.lbl事業所名称
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_OK_ボタン As Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Cancel_ボタン As Button
        Get
            Return クライアントForm.btnCancel
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_削除_ボタン As Button
        Get
            Return クライアントForm.btn削除
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ツールチップ As ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_送迎加算_送迎 As RadioButton
        Get
            Return クライアントForm.radio送迎_送迎
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_送迎加算_迎えのみ As RadioButton
        Get
            Return クライアントForm.radio送迎_迎えのみ
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_送迎加算_送りのみ As RadioButton
        Get
            Return クライアントForm.radio送迎_送りのみ
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_送迎加算_なし As RadioButton
        Get
            Return クライアントForm.radio送迎_なし
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_療養食加算 As CheckBox
        Get
            Return クライアントForm.chk療養食加算
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_認知症緊急対応加算 As CheckBox
        Get
            Return クライアントForm.chk認知症行動心理症状緊急対応加算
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

    Public Overrides ReadOnly Property 画面_短期_居住の種類 As ComboBox
        Get
            Return クライアントForm.cmb居住の種類
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_ユニットケア未体制 As CheckBox
        Get
            Return クライアントForm.chkユニットケア体制未整備
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_基準型 As RadioButton
        Get
            Return クライアントForm.RadioButton5
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_減算型 As RadioButton
        Get
            Return クライアントForm.RadioButton2
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_夜勤職員配置加算 As CheckBox
        Get
            Return クライアントForm.CheckBox2
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_30日超スケジュール As CheckBox
        Get
            Return クライアントForm.chk30日超過スケジュール
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_事業所提供地域 As System.Windows.Forms.Panel
        Get
            Return クライアントForm.Panel5
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし As RadioButton
        Get
            Return クライアントForm.RadioButton395
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ As RadioButton
        Get
            Return クライアントForm.RadioButton394
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ As RadioButton
        Get
            Return クライアントForm.RadioButton393
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅲ As RadioButton
        Get
            Return クライアントForm.RadioButton91
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_なし As RadioButton
        Get
            Return クライアントForm.RadioButton11
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅰ As RadioButton
        Get
            Return クライアントForm.RadioButton10
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅱ As RadioButton
        Get
            Return クライアントForm.RadioButton9
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅲ As RadioButton
        Get
            Return クライアントForm.RadioButton8
        End Get
    End Property
    Public Overrides ReadOnly Property 週間データ用_曜日 As String
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Builds a fresh schedule object from the current schedule's settings, using the given period
    ''' and facility. The care level is the one for the start day, so a start on the 12th uses
    ''' m要介護度リスト(12). The new object is returned and not stored in mData.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(サービス開始日時 As Date, サービス終了日時 As Date, jjV2 As cCashJigyosyo) As c請求_基本
        Dim rtn As cNew月間スケジュール25_予防短期老健 = Nothing

        Dim s要介護度 As String

        With CType(mData.スケジュールデータ, cNew月間スケジュール25_予防短期老健)

            s要介護度 = m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))

            rtn = New cNew月間スケジュール25_予防短期老健(
                    fc.ToInt(.サービス種類, False),
                    True, .更新キー,
                    jjV2,
                    mData.請求_利用者情報.公費リスト,
                    サービス開始日時,
                    サービス終了日時,
                    s要介護度,
                    .居住の種類,
                    .リハビリ強化,
                    .個別リハ, .個別リハ_日付リスト,
                    .療養食,
                    .送迎,
                    .夜勤職員配置加算, .認知症行動心理症状緊急対応,
                    .有無_30日超過,
                    .対象_XX_減算指定,
                    .夜勤勤務条件基準外,
                    .ユニットケア体制未整備,
                    .体制維持,
                    .対象_XX_サービス提供体制強化, .Is若年性認知症利用者受入加算, 加算_介護職員処遇改善加算)

        End With

        Return rtn
    End Function

    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm

            ' Controls are initialised and the calendar is shown before 初期表示処理 fills them.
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

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        Return True
    End Function

    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        fc._Assert(Not iキャッシュ_データ Is Nothing, "プロパティ確認：事業所情報がNothing")

        errItems = New List(Of String)
        Dim isOK As Boolean = True

        Dim s名称 As String = "減算指定"

        With CType(mData.スケジュールデータ, cNew月間スケジュール25_予防短期老健)
        End With

        With iキャッシュ_データ
        End With

        Return isOK
    End Function

    ''' <summary>
    ''' Runs while mIsScreen2Dataの処理中 is still True, so the facility default call only records the
    ''' defaults and leaves the checkboxes alone. The checkboxes are set from the saved schedule
    ''' instead.
    ''' </summary>
    Sub 初期表示処理()
        With クライアントForm
            Dim wScheData As cNew月間スケジュール25_予防短期老健 = mData.スケジュールデータ

            If "" <> wScheData.FK_事業所 Then
                Dim wCashData As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(wScheData.FK_事業所)
                クライアントForm_事業所選択後のデフォルト値を設定(wCashData)
            End If

            '----------------------------------------

            .chkリハビリテーション機能強化加算.Checked = ("2" = Mid(wScheData.リハビリ強化, 1, 1))

            .chk療養体制維持特別加算.Checked = ("2" = Mid(wScheData.体制維持, 1, 1))

            初期表示_共通(m提供票日付リスト)

            ' From here on, event handlers and InvokeScreen2Data may run.
            mIsScreen2Dataの処理中 = False

            With .MyCalendar1
                ._MyIs日付複数選択可 = True
            End With

            ' show個別リハ_カレンダー puts m個別リハ用日付リスト into MyCalendar1 before InvokeScreen2Data reads
            ' MyCalendar1's selection back into the schedule.
            Me.show個別リハ_カレンダー()

            InvokeScreen2Data()

        End With

        '共通====================
        m事業所リスト.RefreshJigyosyoList()
    End Sub


    ''' <summary>
    ''' Copies the form's state into the schedule, then rebuilds the schedule and its units. It
    ''' returns True in every case, including an early exit because a run is already in progress.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean

        '2dataLoopガード
        If mIsScreen2Dataの処理中 Then
            Return True
        End If
        ' Set before any form update, so CheckedChanged or calendar events raised by those updates
        ' return at once instead of re-entering.
        mIsScreen2Dataの処理中 = True

        '----------------------------------------
        MyBase.InvokeScreen2Data() 'mess refresh 対策

        '----------------------------------------
        Dim s事業所名 As String = ""
        Dim s計算結果 As String = ""

        With CType(mData.スケジュールデータ, cNew月間スケジュール25_予防短期老健)

            Dim sリハビリ強化 As String = "1.なし"
            Dim s個別リハビリ加算 As String = "1.なし"
            Dim s体制維持 As String = "1.なし"
            Dim sサービスコード As String = ""
            Dim bList() As Boolean

            With クライアントForm
                .btnOK.Enabled = False

                If .chkリハビリテーション機能強化加算.Checked Then
                    sリハビリ強化 = "2.あり"
                End If
                If .chk療養体制維持特別加算.Checked Then
                    s体制維持 = "2.あり"
                End If

                ' MyCalendar1's selection, indexed by day 1 to 31.
                bList = .MyCalendar1._My選択日リスト

            End With

            .リハビリ強化 = sリハビリ強化
            ' 個別リハ is always written as "1.なし" here; the per-day choices are kept only in
            ' 個別リハ_日付リスト.
            .個別リハ = s個別リハビリ加算
            .体制維持 = s体制維持

            ' Rebuilds the day string as one leading space followed by "1" for each selected day
            ' and "." for each other day. Example: days 2 and 3 selected give " .11" followed by
            ' 28 dots.
            .個別リハ_日付リスト = " "
            For i As Integer = 1 To 31
                If bList(i) Then
                    .個別リハ_日付リスト &= "1"
                Else
                    .個別リハ_日付リスト &= "."
                End If
            Next

            .サービスコード = sサービスコード

            Dim sErrMsg As String = ""

            If sErrMsg <> "" Then
                .ErrMsg = sErrMsg

                With クライアントForm
                    .lblMsg.Text = sErrMsg
                    .lbl単位数.Text = ""

                    .picタイトル.Refresh()
                End With
            Else
                ' The recalculated schedule replaces the one in mData, so later reads of
                ' mData.スケジュールデータ see the new object.
                mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
            End If
        End With

        mIsScreen2Dataの処理中 = False

        Return True
    End Function

    ''' <summary>
    ''' After the base OK handling, the day string is trimmed to the service period, and positions
    ''' outside start..end become ".". Example: start 5, end 7, with "1" on days 3 and 6, keeps only
    ''' day 6.
    ''' </summary>
    Public Overrides Sub btnOK_Click_Extra()
        MyBase.btnOK_Click_Extra()

        With CType(mData.スケジュールデータ, cNew月間スケジュール25_予防短期老健)
            Dim s As String = " "

            For i As Integer = 1 To 31

                If fc.d日付関係.日付D_Int(.サービス開始_日時) <= i AndAlso
                                    i <= fc.d日付関係.日付D_Int(.サービス終了_日時) Then
                    s &= Mid(.個別リハ_日付リスト, i + 1, 1)
                Else
                    s &= "."
                End If
            Next
            .個別リハ_日付リスト = s

        End With

    End Sub
    ''' <summary>
    ''' The defaults are always stored. The checkboxes follow them only outside setup and
    ''' recalculation, which is why the initial call from 初期表示処理 leaves them unchanged.
    ''' </summary>
    Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
        mリハビリ強化_デフォルト値 = jjV2.詳細_介護予防短期老健_リハビリ強化
        m体制維持_デフォルト値 = jjV2.詳細_介護予防短期老健_療養体制維持特別加算

        With クライアントForm
            If mIsScreen2Dataの処理中 Then
                '何もしない
            Else
                .chkリハビリテーション機能強化加算.Checked = ("2" = Mid(mリハビリ強化_デフォルト値, 1, 1))

                .chk療養体制維持特別加算.Checked = ("2" = Mid(m体制維持_デフォルト値, 1, 1))
            End If
        End With
    End Sub

    ''' <summary>
    ''' Handles the four CheckedChanged events hooked in AddHandler_Sub; every path ends with a
    ''' recalculation and a refresh of the facility list.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(sender As Object, e As System.EventArgs)

        If mIsScreen2Dataの処理中 Then Exit Sub

        With クライアントForm
            Select Case True
                Case sender.Equals(.chkリハビリテーション機能強化加算)
                    ' Warns only when the box is checked, the facility default does not start with
                    ' "2", and a facility is set.
                    If .chkリハビリテーション機能強化加算.Checked AndAlso
                                        Not ("2" = Mid(mリハビリ強化_デフォルト値, 1, 1)) Then

                        If "" <> mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「リハビリテーション機能強化(" &
                                    mリハビリ強化_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                Case sender.Equals(.chk療養体制維持特別加算)
                    If .chk療養体制維持特別加算.Checked AndAlso
                                        Not ("2" = Mid(m体制維持_デフォルト値, 1, 1)) Then

                        If "" <> mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「療養体制維持特別加算(" &
                                    m体制維持_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If

                ' The two dementia-related additions exclude each other: checking one while the
                ' other is checked shows a message and unchecks the box just checked. That uncheck
                ' raises CheckedChanged again; the nested call finds the box unchecked, skips the
                ' message and runs its own recalculation before this call finishes.
                Case sender.Equals(Me.クライアントForm.chk認知症行動心理症状緊急対応加算)
                    If Me.クライアントForm.chk認知症行動心理症状緊急対応加算.Checked Then
                        If Me.クライアントForm.chk若年性認知症ケア加算.Checked Then
                            MsgBox("若年性認知症利用者受入加算加算と、認知症行動・心理症状緊急対応加算は、同時には算定できません。")
                            Me.クライアントForm.chk認知症行動心理症状緊急対応加算.Checked = False
                        End If
                    End If

                Case sender.Equals(Me.クライアントForm.chk若年性認知症ケア加算)
                    If Me.クライアントForm.chk若年性認知症ケア加算.Checked Then
                        If Me.クライアントForm.chk認知症行動心理症状緊急対応加算.Checked Then
                            MsgBox("認知症行動・心理症状緊急対応加算と、若年性認知症利用者受入加算は、同時には算定できません。")
                            Me.クライアントForm.chk若年性認知症ケア加算.Checked = False
                        End If
                    End If

            End Select
        End With

        InvokeScreen2Data()

        '共通====================
        m事業所リスト.RefreshJigyosyoList()
    End Sub

    ''' <summary>
    ''' Hooks the handlers this screen adds on top of the base class's events; it is called once,
    ''' from the constructor.
    ''' </summary>
    Private Sub AddHandler_Sub()

        '共通処理への追加イベント-------------------------
        AddHandler クライアントForm.chkリハビリテーション機能強化加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk療養体制維持特別加算.CheckedChanged, AddressOf クライアントForm_Value_Changed

        AddHandler Me.クライアントForm.chk認知症行動心理症状緊急対応加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler Me.クライアントForm.chk若年性認知症ケア加算.CheckedChanged, AddressOf クライアントForm_Value_Changed

        AddHandler クライアントForm.MyCalendar1._MyClick, AddressOf クライアントForm_MyCalendar_Click

        AddHandler クライアントForm.chk期間内を全て加算.CheckedChanged, AddressOf クライアントForm_個別リハ_期間内全て加算
    End Sub
    '-----------------------------------------------------------


    '** XX_時間 **
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(sender As Object, e As System.EventArgs)
        ' The base handling runs even during setup; only the recalculation is skipped then.
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)

        If mIsScreen2Dataの処理中 Then Exit Sub

        InvokeScreen2Data()
    End Sub

    Overrides Sub クライアントForm_Clickカレンダー日付(sender As MyCalendar, clickDate As Date, dayList As Boolean())
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)

        If mIsScreen2Dataの処理中 Then Exit Sub

        ' InvokeScreen2Data runs first so the current MyCalendar1 selection is stored in the day
        ' string; show個別リハ_カレンダー then rebuilds the rehab calendar against the current service
        ' period.
        InvokeScreen2Data()
        Me.show個別リハ_カレンダー()
    End Sub

    ''' <summary>
    ''' A click on MyCalendar1 only triggers a recalculation, which stores the new selection in the
    ''' schedule.
    ''' </summary>
    Private Sub クライアントForm_MyCalendar_Click(sender As MyCalendar, clickDate As Date, dayList() As Boolean)

        If mIsScreen2Dataの処理中 Then Exit Sub

        InvokeScreen2Data()
    End Sub

    ''' <summary>
    ''' Acts only when the box becomes checked, so unchecking leaves the chosen days as they are.
    ''' Both service dates must be set, otherwise a message is shown and nothing changes. Example: a
    ''' period of 5 to 8 marks days 5, 6, 7 and 8.
    ''' </summary>
    Private Sub クライアントForm_個別リハ_期間内全て加算(sender As Object, e As System.EventArgs)
        If mIsScreen2Dataの処理中 Then Exit Sub

        If Not CType(sender, CheckBox).Checked Then Exit Sub

        If mAdo.isNullDate(mData.スケジュールデータ.サービス開始_日時) OrElse
            mAdo.isNullDate(mData.スケジュールデータ.サービス終了_日時) Then

            MsgBox("開始日と終了日を設定してください")
            Exit Sub
        End If

        Dim s As Integer = fc.d日付関係.日付D_Int(mData.スケジュールデータ.サービス開始_日時)
        Dim e1 As Integer = fc.d日付関係.日付D_Int(mData.スケジュールデータ.サービス終了_日時)

        For i As Integer = s To e1
            m個別リハ用日付リスト(i) = True
        Next

        ' show個別リハ_カレンダー reloads only days outside the period from the stored string, so the days
        ' just marked survive, and the recalculation then writes them back.
        show個別リハ_カレンダー()

        InvokeScreen2Data()

    End Sub

    ''' <summary>
    ''' When both service dates are set, days inside the period are marked True in the list given as
    ''' _My無効日付リスト, and days outside it are reloaded from the schedule's day string, while days
    ''' inside keep their value in m個別リハ用日付リスト. When either date is empty, the list stays all False
    ''' and nothing is reloaded.
    ''' </summary>
    Private Sub show個別リハ_カレンダー()
        Dim wScheData As cNew月間スケジュール25_予防短期老健 = CType(mData.スケジュールデータ, cNew月間スケジュール25_予防短期老健)

        '不能日付設定--------------------
        With クライアントForm.MyCalendar1

            Dim bfukanoubi(31) As Boolean 'False
            If Not mAdo.isNullDate(wScheData.サービス開始_日時) AndAlso
                Not mAdo.isNullDate(wScheData.サービス終了_日時) Then

                For i As Integer = 1 To 31
                    If fc.d日付関係.日付D_Int(wScheData.サービス開始_日時) <= i AndAlso
                    i <= fc.d日付関係.日付D_Int(wScheData.サービス終了_日時) Then
                        bfukanoubi(i) = True

                    Else
                        If "1" = Mid(wScheData.個別リハ_日付リスト, i + 1, 1) Then
                            m個別リハ用日付リスト(i) = True
                        Else
                            m個別リハ用日付リスト(i) = False
                        End If
                    End If

                Next
            End If
            ._My無効日付リスト = bfukanoubi

            ' The calendar opens on the billing month of the user information.
            ._Myデフォルト年月 = 請求_利用者情報().請求年月_月初
            ._My選択日リスト = m個別リハ用日付リスト

        End With

    End Sub

End Class
