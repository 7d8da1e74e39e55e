' Manages a popup form for editing a monthly night-time home-visit care schedule, holding the
' form, its data object and the shared reentrancy flag mIsScreen2Dataの処理中. The constructor creates
' the form, fills the municipal add-on combo, wires the change handlers and builds mData, whose
' control list the base class reads through the overridden 画面_ properties. The base then calls
' クライアントForm_Myプログラム開始, and 初期表示処理 loads the schedule into the controls. Each later change to a
' control funnels into InvokeScreen2Data, which copies the controls back into the schedule, checks
' the public-expense mid-month rules and recomputes units. mIsScreen2Dataの処理中 starts True, so
' events raised while the form is being set up are ignored until 初期表示処理 clears it.
Option Strict Off
Option Explicit On
Public Class c吹き出し_月間_71_夜間訪問介護
    Inherits c吹き出し_画面_共通
    '------------------------------------------------------------------
    ' 必ず実装するプロパティとメソッド
    '------------------------------------------------------------------
    Public WithEvents クライアントForm As f吹き出し_71_夜間訪問介護
    ''' <summary>
    ''' Holds the control list, the user billing info and the schedule; InvokeScreen2Data replaces
    ''' its スケジュールデータ with the recomputed schedule whenever no error message is found.
    ''' </summary>
    Public mData As c吹き出し_データ_共通

    ''' <summary>
    ''' Sized 0..31 in the constructor so a day of the month indexes it directly; index 0 is never
    ''' set.
    ''' </summary>
    Private m提供票日付リスト() As Boolean
    Private mIs新規スケジュール As Boolean
    Private mToolTipText_cmbサービスコード As String
    ''' <summary>
    ''' Reentrancy guard shared by every handler and by InvokeScreen2Data; while True, control
    ''' changes do not trigger a recompute.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True

    '-------------画面入力値の退避
    Private m選択_FK_事業所 As String
    ''' <summary>
    ''' These four defaults come from the selected office; 初期表示処理 uses them when the schedule has no
    ''' value, and the change handler warns when the user picks something different.
    ''' </summary>
    Private m施設区分_デフォルト値 As String
    Private m２４時間通報対応加算 As String
    Private m３級ヘルパー体制_デフォルト値 As String
    Private m市町村独自加算_デフォルト値 As String

    '-------------
    Public Sub New(ByRef iスケジュールデータ As c月間スケジュール71_夜間訪問介護,
                    ByRef riyosyaInf As c請求_利用者情報,
                    ByRef i提供票_日付リスト() As Boolean,
                    is新規スケジュール As Boolean)

        ' Tells the office list which service type to offer, taken from the schedule's サービス種類.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)
        クライアントForm = New f吹き出し_71_夜間訪問介護
        ' The previous Run.クライアントForm is saved before this form replaces it.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm

        ' The combo is filled before AddHandler_Sub runs, so filling it does not reach
        ' クライアントForm_RadioButton_Changed.
        c登録_事業所画面.Make市町村独自加算Combo(クライアントForm.cmb市町村独自加算, iスケジュールデータ.intサービス種類)

        AddHandler_Sub()

        ' CreateControlList reads the overridden 画面_ properties, so クライアントForm must already be
        ' assigned here.
        mData = New c吹き出し_データ_共通(MyBase.CreateControlList(), riyosyaInf, iスケジュールデータ, Nothing)
        mIs新規スケジュール = is新規スケジュール

        ReDim m提供票日付リスト(31)
        ' When a list of provided days is passed, the user cannot change dates on the calendar;
        ' with Nothing every day stays False.
        If Not i提供票_日付リスト Is Nothing Then
            クライアントForm.dateカレンダー.Enabled = False
            For i = 1 To 31
                ' The passed array must reach at least index 31.
                m提供票日付リスト(i) = i提供票_日付リスト(i)
            Next
        End If
    End Sub

    ''' <summary>
    ''' 親クラスから参照されるコンポーネントの取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Overrides ReadOnly Property 画面_base背景() As PictureBox
        Get
            ' The base class reaches this form's controls only through these overridden
            ' properties, each returning a control of the current クライアントForm.
            Return クライアントForm.base背景
        End Get
    End Property


    ''' <summary>
    ''' 親クラスから参照されるコンポーネントの取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Overrides ReadOnly Property 画面_picタイトル() As PictureBox
        Get
            Return クライアントForm.picタイトル
        End Get
    End Property
    Overrides ReadOnly Property 画面_lblサービス種類タイトル() As Label
        Get
            Return クライアントForm.lblサービス種類タイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_dateカレンダー() As MyCalendar
        Get
            Return クライアントForm.dateカレンダー
        End Get
    End Property
    Overrides ReadOnly Property 画面_text開始時間() As MyTime
        Get
            Return クライアントForm.time開始時間
        End Get
    End Property
    Overrides ReadOnly Property 画面_text終了時間() As MyTime
        Get
            Return クライアントForm.time終了時間
        End Get
    End Property
    Overrides ReadOnly Property 画面_lbl時間間隔() As Label
        Get
            Return クライアントForm.lblDuration
        End Get
    End Property

    Overrides ReadOnly Property 画面_lbl開始日() As My3Dパネル
        Get
            ' This screen has no start-day or end-day panel, so the base class receives Nothing
            ' for both.
            Return Nothing
        End Get
    End Property
    Overrides ReadOnly Property 画面_lbl終了日() As My3Dパネル
        Get
            Return Nothing
        End Get
    End Property

    Overrides ReadOnly Property 画面_lblMsg() As Label
        Get
            Return クライアントForm.lblMsg
        End Get
    End Property
    Overrides ReadOnly Property 画面_lbl単位数() As Label
        Get
            Return クライアントForm.lbl単位数
        End Get
    End Property
    Overrides ReadOnly Property 画面_lbl事業所名称() As Label
        Get
            Return クライアントForm.lbl事業所名称
        End Get
    End Property

    Overrides ReadOnly Property 画面_OK_ボタン() As Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property
    Overrides ReadOnly Property 画面_Cancel_ボタン() As Button
        Get
            Return クライアントForm.btnCancel
        End Get
    End Property
    Overrides ReadOnly Property 画面_削除_ボタン() As Button
        Get
            Return クライアントForm.btn削除
        End Get
    End Property
    Overrides ReadOnly Property 画面_ツールチップ() As ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property
    Overrides ReadOnly Property 画面_給付単位_１ヶ月() As RadioButton
        Get
            Return クライアントForm.radio給付単位_１ヶ月
        End Get
    End Property
    Overrides ReadOnly Property 画面_給付単位_日割り() As RadioButton
        Get
            Return クライアントForm.radio給付単位_日割り
        End Get
    End Property

    Overrides ReadOnly Property 画面_cmb日割_開始日() As ComboBox
        Get
            Return クライアントForm.cmb日割_開始日
        End Get
    End Property
    Overrides ReadOnly Property 画面_cmb日割_終了日() As ComboBox
        Get
            Return クライアントForm.cmb日割_終了日
        End Get
    End Property
    Overrides ReadOnly Property 画面_lbl日割_期間() As Label
        Get
            Return クライアントForm.lbl日割り期間
        End Get
    End Property

    ''' <summary>
    ''' Maps the base class's generic add-on names to designer-named controls on this form.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_サービス提供強化加算() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox3
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_事業所提供地域() As System.Windows.Forms.Panel
        Get
            Return クライアントForm.Panel5
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_なし() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton11
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅰ() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton10
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅱ() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton9
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅲ() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton8
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_同一建物居住減算() As CheckBox
        Get
            Return クライアントForm.CheckBox5
        End Get
    End Property

    ''' <summary>
    ''' 週間データの曜日を取得する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property 週間データ用_曜日() As String
        Get
            ' Assumes mData.スケジュールデータ is a night home-visit schedule; any other type fails the
            ' cast.
            Return CType(mData.スケジュールデータ, c月間スケジュール71_夜間訪問介護).週間データ用_曜日
        End Get
    End Property

    ''' <summary>
    ''' 予定とイベントを作成する    '--Call from  「一括作成(月間）」
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>「一括作成(月間）」にも利用される</remarks>
    Public Overrides Function Createサービス種類別スケジュール(サービス開始日時 As Date, サービス終了日時 As Date, jjV2 As cCashJigyosyo) As c請求_基本
        Dim wSc As c月間スケジュール71_夜間訪問介護 = Nothing
        Dim schData As c月間スケジュール71_夜間訪問介護 = CType(mData.スケジュールデータ, c月間スケジュール71_夜間訪問介護)

        ' Copies every stored field of the current schedule into a new one, replacing only the
        ' service dates and the office; the two trailing add-on values are members of the base
        ' class rather than of schData.
        wSc = New c月間スケジュール71_夜間訪問介護(fc.ToInt(schData.サービス種類, False), True, schData.更新キー,
                        jjV2, mData.請求_利用者情報.公費リスト, サービス開始日時, サービス終了日時,
                        schData.訪問介護費区分, schData.サービス区分, schData.有無_２４時間通報対応加算, schData.市町村独自加算, schData.Is日割タイプ, schData.日割_サービス開始日付,
                        schData.日割_サービス終了日付, schData.日割_月間リスト, schData.対象_XX_サービス提供体制強化, 加算_介護職員処遇改善加算, 加算_同一建物居住減算)
        Return wSc
    End Function
    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' Controls are initialised first, then weekly mode disables extra controls, and only then
        ' is the schedule loaded into them.
        With クライアントForm
            InitContorols()
            If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                InitControls_週間()
            Else
                .dateカレンダー.Visible = True
            End If
            初期表示処理()
        End With
    End Sub
    ''' <summary>
    ''' Drops the form reference; the 画面_ properties return controls of this field, so they need a
    ''' form to be assigned again before use.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As Windows.Forms.Form
        Return クライアントForm
    End Function
    ''' <summary>
    ''' Accepts the data for both new and existing schedules without further checks.
    ''' </summary>
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' プロパティに値が設定されているかを調べる
    ''' </summary>
    ''' <param name="iキャッシュ_データ"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        ' The office cache must not be Nothing.
        fc._Assert(Not iキャッシュ_データ Is Nothing, "プロパティ確認：事業所情報がNothing")

        ' The caller's errItems is replaced by a new empty list, and the method returns b, which
        ' stays True.
        errItems = New List(Of String)
        Dim b As Boolean = True

        Dim エラー項目名 As String = ""
        With CType(mData.スケジュールデータ, c月間スケジュール71_夜間訪問介護)
            With iキャッシュ_データ
            End With
        End With
        Return b
    End Function
    '------------------------------------------------------------------   
    ' 必ず実装するプロパティとメソッド ここまで 
    '------------------------------------------------------------------

    '------------------------------------------------------------------   
    ' 基本操作関連
    '------------------------------------------------------------------
    Public Sub 初期表示処理()

        Dim ss As c月間スケジュール71_夜間訪問介護
        Dim cashJ2 As cCashJigyosyo
        With クライアントForm
            ss = CType(mData.スケジュールデータ, c月間スケジュール71_夜間訪問介護)

            'これから追加したスケジュールの時は、事業所の値で初期値を設定する。
            If "" <> ss.FK_事業所 Then
                cashJ2 = mCashManager.Get_サービス事業所情報_PK_Key(ss.FK_事業所)
                クライアントForm_事業所選択後のデフォルト値を設定(cashJ2)
            End If

            .radio給付単位_１ヶ月.Checked = True

            ' A stored value decides from its first character; with "1.（Ⅰ）" type Ⅰ is checked, and
            ' with an empty value the office default 施設区分 decides, e.g. default 2 checks type Ⅱ.
            .radio夜間対応型訪問介護費_Ⅰ.Checked = ("1" = Mid(ss.訪問介護費区分, 1, 1)) OrElse ("" = ss.訪問介護費区分 AndAlso 1 = fc.ToInt(m施設区分_デフォルト値, False))
            .radio夜間対応型訪問介護費_Ⅱ.Checked = ("2" = Mid(ss.訪問介護費区分, 1, 1)) OrElse ("" = ss.訪問介護費区分 AndAlso 2 = fc.ToInt(m施設区分_デフォルト値, False))
            ' 基本のみ is not selectable in weekly mode; in monthly mode it is checked when サービス区分
            ' starts with "0".
            If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                .radio基本のみ.Enabled = False
            Else
                .radio基本のみ.Checked = ("0" = Mid(ss.サービス区分, 1, 1))
            End If
            .radio随時訪問サービス_Ⅰ.Checked = ("1" = Mid(ss.サービス区分, 1, 1))
            .radio随時訪問サービス_Ⅱ.Checked = ("2" = Mid(ss.サービス区分, 1, 1))
            .radio定期巡回.Checked = ("3" = Mid(ss.サービス区分, 1, 1))

            ' Any value not starting with "2", including an empty one, selects 対応不可.
            .radio２４時間通報対応加算_対応不可.Checked = ("2" <> Mid(ss.有無_２４時間通報対応加算, 1, 1))
            .radio２４時間通報対応加算_対応可.Checked = ("2" = Mid(ss.有無_２４時間通報対応加算, 1, 1))
            If mData.スケジュールデータ.サービスコード = "" Then
            Else
            End If
            ' The stored add-on is 1-based and the combo index is 0-based, so a stored 3 selects
            ' index 2; 0 leaves the combo as it was filled.
            If 0 < ss.市町村独自加算 Then
                .cmb市町村独自加算.SelectedIndex = ss.市町村独自加算 - 1
            End If

            Call 初期表示_共通(m提供票日付リスト)

            ' Clearing the guard here makes the next default call apply values to the controls,
            ' and control changes from now on trigger recomputes.
            mIsScreen2Dataの処理中 = False


            ' For a new schedule the office defaults now overwrite what was loaded, and each
            ' resulting radio change can run the change handler.
            If mIs新規スケジュール Then
                If "" <> ss.FK_事業所 Then
                    cashJ2 = mCashManager.Get_サービス事業所情報_PK_Key(ss.FK_事業所)
                    クライアントForm_事業所選択後のデフォルト値を設定(cashJ2)
                End If
            End If

            ' One final recompute so the labels and units match the loaded state even if no
            ' handler fired.
            InvokeScreen2Data()
        End With
        m事業所リスト.RefreshJigyosyoList()
        Return
    End Sub

    Private Sub setサービス種別コントロール()
        ' Weekly mode is detected by the concrete subclass type, not by データ_週間or月間.
        Dim isWeek As Boolean = (TypeOf Me Is c吹き出し_週間_71_夜間訪問介護)

        Dim schData As c月間スケジュール71_夜間訪問介護
        With クライアントForm
            schData = CType(mData.スケジュールデータ, c月間スケジュール71_夜間訪問介護)

            .radio給付単位_１ヶ月.Enabled = Not isWeek AndAlso .radio夜間対応型訪問介護費_Ⅰ.Checked = False
            .radio給付単位_日割り.Enabled = Not isWeek AndAlso .radio夜間対応型訪問介護費_Ⅰ.Checked = False

            ' In the 予定管理 tab the 随時 options are hidden.
            If Run.MajorNo = en.タブボタン_番号.予定管理 Then
                .radio随時訪問サービス_Ⅰ.Visible = False
                .radio随時訪問サービス_Ⅱ.Visible = False
            End If

            If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                .radio基本のみ.Enabled = False
            Else
                .radio基本のみ.Enabled = .radio夜間対応型訪問介護費_Ⅰ.Checked
                If .radio基本のみ.Enabled AndAlso .radio基本のみ.Checked Then
                    .radio給付単位_日割り.Enabled = True
                    .radio給付単位_１ヶ月.Enabled = True
                End If
            End If

            ' 定期巡回 and both 随時 options follow type Ⅰ; with type Ⅱ they are disabled.
            .radio定期巡回.Enabled = .radio夜間対応型訪問介護費_Ⅰ.Checked
            .radio随時訪問サービス_Ⅰ.Enabled = .radio定期巡回.Enabled
            .radio随時訪問サービス_Ⅱ.Enabled = .radio定期巡回.Enabled


            ' 基本のみ has no visit time, so every time input and the duration label are hidden while
            ' it is checked.
            .lbl提供時間.Visible = Not .radio基本のみ.Checked
            .time開始時間.Visible = Not .radio基本のみ.Checked
            .lblFrom.Visible = Not .radio基本のみ.Checked
            .time終了時間.Visible = Not .radio基本のみ.Checked
            .lblDuration.Visible = Not .radio基本のみ.Checked

            ' The service name is cleared on each pass so the title does not keep a name from the
            ' previous selection.
            schData.サービス名称 = ""
        End With
    End Sub
    'Abstract Functions 
    '----------------------------------------
    '--------------------------------------
    '---必ず実装するpublic
    Public Overrides Function InvokeScreen2Data() As Boolean
        ' Returns True without work when already running or still initialising, which stops
        ' control changes made below from recursing into this method.
        If mIsScreen2Dataの処理中 Then
            Return True
        End If
        mIsScreen2Dataの処理中 = True

        ' The base class runs its part before the fields specific to this service are read from
        ' the form.
        MyBase.InvokeScreen2Data()
        Dim 訪問介護費区分 As String = ""
        Dim 日割 As Boolean = False
        Dim 日割開始 As Integer = 0
        Dim 日割終了 As Integer = 0
        Dim 開始時間 As String = ""
        Dim サービス区分 As String = ""

        Dim 終了時間 As String = ""
        Dim 区分 As String '<- 決定している追加加算区分を取得するのに使う（国保連追加仕様）
        Dim サービスコード As String = ""
        Dim 有無_２４時間通報対応加算 As String

        Dim 市町村独自加算 As Integer
        ' Defaults used when no radio overrides them: 非該当, 対応不可, empty service code and add-on 0.
        With CType(mData.スケジュールデータ, c月間スケジュール71_夜間訪問介護)
            区分 = "1.非該当"
            有無_２４時間通報対応加算 = "1.対応不可"
            サービスコード = ""
            市町村独自加算 = 0
            With クライアントForm
                ' OK starts disabled on every pass; the error branch below leaves it that way.
                .btnOK.Enabled = False
                If .radio給付単位_１ヶ月.Checked Then
                    日割 = False
                End If
                If .radio給付単位_日割り.Checked Then
                    日割 = True
                    日割開始 = .cmb日割_開始日.SelectedIndex
                    日割終了 = .cmb日割_終了日.SelectedIndex
                End If
                If .radio夜間対応型訪問介護費_Ⅰ.Checked Then
                    訪問介護費区分 = "1.（Ⅰ）"
                End If
                If .radio夜間対応型訪問介護費_Ⅱ.Checked Then
                    訪問介護費区分 = "2.（Ⅱ）"
                End If

                If .radio基本のみ.Checked Then
                    サービス区分 = "0.基本"
                End If
                If .radio定期巡回.Checked Then
                    サービス区分 = "3.定期巡回"
                End If
                If .radio随時訪問サービス_Ⅰ.Checked Then
                    サービス区分 = "1.随時(Ⅰ)"
                End If
                If .radio随時訪問サービス_Ⅱ.Checked Then
                    サービス区分 = "2.随時(Ⅱ)"
                End If
                ' Times that do not parse as a date are stored as empty strings.
                If IsDate(.time開始時間.Text) Then
                    開始時間 = 画面_text開始時間.Text
                End If

                If IsDate(.time終了時間.Text) Then
                    終了時間 = 画面_text終了時間.Text
                End If
                '-------------------------２４時間通報対応加算
                If .radio２４時間通報対応加算_対応可.Checked Then
                    有無_２４時間通報対応加算 = "2.対応可"
                End If


                市町村独自加算 = fc.ToInt(CType(.cmb市町村独自加算.SelectedItem, cComboData).内部キー, False)

            End With

            ' Writes the screen values into the schedule before setサービス種別コントロール and the checks
            ' read them.
            .訪問介護費区分 = 訪問介護費区分
            .サービス区分 = サービス区分
            .有無_２４時間通報対応加算 = 有無_２４時間通報対応加算

            .市町村独自加算 = 市町村独自加算

            .Is日割タイプ = 日割
            .日割_サービス開始日付 = 日割開始
            .日割_サービス終了日付 = 日割終了
            ' Day count: start 5 and end 10 give 10 - 5 + 1 = 6 days; when start is 0 no 1 is
            ' added, so 0 to 0 gives 0.
            .日割_日数 = 日割終了 - 日割開始
            If 0 < 日割開始 Then
                .日割_日数 += 1
            End If

            ' The service code written here is always empty.
            .サービスコード = サービスコード
            setサービス種別コントロール()
            Dim errMsg As String = ""
            ' The checks in this block run only when fc.ToInt converts 訪問介護費区分 to 1.
            If 1 = fc.ToInt(訪問介護費区分, False) Then

                Dim is施設利用中 As Boolean = False

                ' A 基本 schedule needs no search for an existing 基本 record.
                If "0" = Mid(.サービス区分, 1, 1) Then
                Else
                    ' Looks for an existing DB record with the same service type and office whose
                    ' サービス区分 starts with "0"; the first one found sets is施設利用中, has its own 日割
                    ' state checked against the mid-month public-expense rule, and ends the
                    ' search.
                    For Each dbの予定日 In 請求_利用者情報._p予定または実績_月間DBデータ_リスト
                        If dbの予定日.Intサービス種類 = mData.スケジュールデータ.intサービス種類 AndAlso
                           dbの予定日.FK_サービス事業所 = mData.スケジュールデータ.FK_事業所 Then
                            '予防は月途中だと月額はだせない
                            If "0" = Mid(dbの予定日.対象_71_夜間訪問_サービス区分, 1, 1) Then
                                is施設利用中 = True
                                If f_Check公費月途中と月額サービス(請求_利用者情報, (0 < dbの予定日.対象_XX_日割開始日), mData.スケジュールデータ.intサービス種類, "0.基本") Then
                                Else
                                    errMsg = f_Show公費が月途中と月額サービス_メッセージ(請求_利用者情報)
                                    errMsg += " (基本レコード)"
                                End If
                                Exit For
                            End If
                        End If
                    Next
                End If
                ' When no 基本 record exists and the mid-month check fails, a 定期巡回 or 随時 selection
                ' is refused until a 日割 基本のみ schedule is created.
                If is施設利用中 Then
                ElseIf f_Check公費月途中と月額サービス(請求_利用者情報, .Is日割タイプ, mData.スケジュールデータ.intサービス種類, "0.基本") Then
                ElseIf クライアントForm.radio定期巡回.Checked OrElse クライアントForm.radio随時訪問サービス_Ⅰ.Checked OrElse クライアントForm.radio随時訪問サービス_Ⅱ.Checked Then
                    errMsg = " 公費が月途中なので、先に日割の「基本のみ」スケジュールを作成してください。"
                End If
            End If
            ' Runs for every type, keyed by サービス区分 when it contains 基本 and by 訪問介護費区分 otherwise;
            ' e.g. "3.定期巡回" is checked as "1.（Ⅰ）". A failure here overwrites any earlier message.
            If f_Check公費月途中と月額サービス(請求_利用者情報, .Is日割タイプ, mData.スケジュールデータ.intサービス種類, IIf(0 < InStr(サービス区分, "基本"), サービス区分, 訪問介護費区分)) Then
            Else
                errMsg = f_Show公費が月途中と月額サービス_メッセージ(請求_利用者情報)
            End If
            ' On error the message is kept on the schedule, the units are cleared and the title is
            ' repainted; the schedule is not recomputed.
            If "" <> errMsg Then
                .ErrMsg = errMsg
                Dim lcf As f吹き出し_71_夜間訪問介護 = クライアントForm
                With lcf
                    .lblMsg.Text = errMsg
                    .lbl単位数.Text = ""
                    .picタイトル.Refresh()
                End With
            Else
                ' The recomputed schedule replaces the one in mData, so later reads see the new
                ' units and code.
                mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()

                With クライアントForm
                    ' The care-level check runs only when the recompute left no message.
                    If "" = .lblMsg.Text Then
                        For i = 1 To 31
                            If 画面_dateカレンダー._My選択日リスト(i) Then
                                ' Any selected calendar day whose care level contains 要支援 blocks
                                ' the schedule; the loop continues, so the same message is set
                                ' again for each such day.
                                If 0 < InStr(請求_利用者情報().保険証情報.要介護リスト(i), "要支援") Then
                                    .lblMsg.Text = "指定の日付は、要介護度が異なるためスケジュールできません"
                                    .lbl単位数.Text = ""
                                    タイトル_サービスコードと名称 = ""
                                    .picタイトル.Refresh()
                                    .btnOK.Enabled = False
                                End If
                            End If
                        Next
                    End If
                End With
            End If

        End With
        ' Cleared only here at the normal end, so later events are processed again.
        mIsScreen2Dataの処理中 = False
        Return True
    End Function
    ''' <summary>
    ''' 事業所選択直後処理
    ''' </summary>
    ''' <param name="jjV2"></param>
    ''' <remarks>
    ''' Do　Not   InvokeScreen2Data()
    ''' jjV2.PK_サービス事業者　がスケジュールレコードにセットされていないので、InvokeScreen2Data() を呼ぶと、デフォルト事業所でスケジュールされてしまう
    ''' </remarks>
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
        ' The defaults are stored even while the guard is set; only the control updates below are
        ' skipped.
        m選択_FK_事業所 = jjV2.PK_サービス事業者
        m施設区分_デフォルト値 = jjV2.詳細_夜間対応型訪問介護_施設区分
        m２４時間通報対応加算 = jjV2.詳細_夜間対応型訪問介護_２４時間通報対応加算
        m３級ヘルパー体制_デフォルト値 = jjV2.詳細_夜間対応型訪問介護_３級ヘルパー体制
        m市町村独自加算_デフォルト値 = jjV2.詳細_夜間対応型訪問介護_市町村独自加算

        If mIsScreen2Dataの処理中 Then
            Return
        End If
        Dim kubunIndex As Integer
        With クライアントForm

            .radio夜間対応型訪問介護費_Ⅰ.Checked = (1 = fc.ToInt(m施設区分_デフォルト値, False))
            .radio夜間対応型訪問介護費_Ⅱ.Checked = (2 = fc.ToInt(m施設区分_デフォルト値, False))
            .radio２４時間通報対応加算_対応不可.Checked = ("2" <> Mid(m２４時間通報対応加算, 1, 1))
            .radio２４時間通報対応加算_対応可.Checked = ("2" = Mid(m２４時間通報対応加算, 1, 1))
            ' Converts the 1-based office default to a combo index: 3 gives 2, and both 1 and 0
            ' give index 0.
            kubunIndex = fc.ToInt(m市町村独自加算_デフォルト値, False)
            If 0 < kubunIndex Then
                kubunIndex -= 1
            End If
            .cmb市町村独自加算.SelectedIndex = kubunIndex
        End With

    End Sub


    ''' <summary>
    ''' Handles the radio buttons and the municipal add-on combo.
    ''' </summary>
    Private Sub クライアントForm_RadioButton_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        ' An unchecked radio is ignored, so switching a group is processed once, for the newly
        ' checked button; the combo is not a RadioButton and always passes.
        If TypeOf (sender) Is RadioButton Then
            If CType(sender, RadioButton).Checked Then
            Else
                Exit Sub
            End If
        End If
        If mIsScreen2Dataの処理中 Then
            Exit Sub
        End If
        With クライアントForm
            ' Warns only when a schedule already has an office and the user picks type Ⅰ while the
            ' office default does not start with "1".
            If sender.Equals(.radio夜間対応型訪問介護費_Ⅰ) AndAlso .radio夜間対応型訪問介護費_Ⅰ.Checked AndAlso "1" <> Mid(m施設区分_デフォルト値, 1, 1) Then
                If "" <> mData.スケジュールデータ.FK_事業所 Then
                    ShowMsg("事業所情報の「施設区分(" & m施設区分_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                End If
            End If
            ' Reaches here only for a checked button, and warns when the office default is not
            ' 対応可.
            If sender.Equals(.radio２４時間通報対応加算_対応可) AndAlso "2" <> Mid(m２４時間通報対応加算, 1, 1) Then
                If "" <> mData.スケジュールデータ.FK_事業所 Then
                    ShowMsg("事業所情報の「２４時間通報体制(" & m２４時間通報対応加算 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                End If
            End If

            ' Warns when a non-first add-on is chosen while the office default converts to 1 or
            ' less.
            If sender.Equals(.cmb市町村独自加算) AndAlso 0 < .cmb市町村独自加算.SelectedIndex AndAlso 1 >= fc.ToInt(m市町村独自加算_デフォルト値, False) Then
                If "" <> mData.スケジュールデータ.FK_事業所 Then
                    ShowMsg("事業所情報の「市町村独自加算(" & m市町村独自加算_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                End If
            End If
            ' Set before changing controls below so their events do not re-enter this handler or
            ' InvokeScreen2Data.
            mIsScreen2Dataの処理中 = True

            ' Type Ⅰ other than 基本のみ has no billing unit, so both unit radios and the 日割 combos
            ' are cleared and disabled.
            If sender.Equals(.radio夜間対応型訪問介護費_Ⅰ) AndAlso .radio夜間対応型訪問介護費_Ⅰ.Checked AndAlso
                Not .radio基本のみ.Checked Then
                .radio給付単位_１ヶ月.Checked = False
                .radio給付単位_日割り.Checked = False
                .cmb日割_開始日.SelectedIndex = -1
                .cmb日割_終了日.SelectedIndex = -1
                .radio給付単位_１ヶ月.Enabled = False
                .radio給付単位_日割り.Enabled = False
                .cmb日割_開始日.Enabled = False
                .cmb日割_終了日.Enabled = False

            ElseIf (sender.Equals(.radio夜間対応型訪問介護費_Ⅱ) AndAlso .radio夜間対応型訪問介護費_Ⅱ.Checked) _
                OrElse (sender.Equals(.radio基本のみ) AndAlso .radio基本のみ.Checked) Then
                .radio給付単位_１ヶ月.Enabled = True
                .radio給付単位_日割り.Enabled = True
                .cmb日割_開始日.Enabled = True
                .cmb日割_終了日.Enabled = True

                If .cmb日割_開始日.SelectedIndex = -1 OrElse .cmb日割_終了日.SelectedIndex = -1 Then
                    ' On a mid-month care-level change, the 日割 range defaults to the first run of
                    ' 要介護 days; e.g. 要支援 on days 1-9 and 要介護 on 10-31 gives 10 to 31.
                    If 請求_利用者情報.保険証情報.Is月途中_居宅_予防 OrElse 請求_利用者情報.保険証情報.Is月途中_予防_居宅 Then
                        Dim 開始 As Integer = 0
                        Dim 終了 As Integer = 0
                        For i = 1 To 31
                            If 0 < InStr(請求_利用者情報.保険証情報.要介護リスト(i), "要介護") Then
                                If 0 = 開始 Then
                                    開始 = i
                                End If
                                終了 = i
                            Else
                                If 0 < 終了 Then
                                    Exit For
                                End If
                            End If
                        Next
                        Dim dbyotei As c月間DB_データ
                        ' An existing plan record, or an actual record in the 実績管理 tab, for type
                        ' 71 and the selected office with a 日割 start overrides that range with its
                        ' own days.
                        Dim wリスト As List(Of c月間DB_データ) = 請求_利用者情報.DB月間プラン_リスト
                        If Run.MajorNo = en.タブボタン_番号.実績管理 Then
                            wリスト = 請求_利用者情報.DB月間実績_リスト
                        End If
                        For Each dbyotei In wリスト
                            If 71 = dbyotei.Intサービス種類 AndAlso dbyotei.FK_サービス事業所 = m選択_FK_事業所 Then
                                If 0 < dbyotei.対象_XX_日割開始日 Then
                                    開始 = dbyotei.対象_XX_日割開始日
                                    終了 = dbyotei.対象_XX_日割終了日
                                    Exit For
                                End If
                            End If
                        Next
                        .radio給付単位_日割り.Checked = True
                        ' Indices are set to day numbers, matching how InvokeScreen2Data reads
                        ' them back.
                        .cmb日割_開始日.SelectedIndex = 開始
                        .cmb日割_終了日.SelectedIndex = 終了
                    Else
                        .radio給付単位_１ヶ月.Checked = True
                    End If
                End If
            End If
            ' The guard is cleared before the single recompute that follows all the changes above.
            mIsScreen2Dataの処理中 = False
        End With

        InvokeScreen2Data()

        m事業所リスト.RefreshJigyosyoList()
        Return

    End Sub
    ''' <summary>
    ''' Handles the 日割 start and end combos; any change recomputes unless the guard is set.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As Object, ByVal e As System.EventArgs)

        If mIsScreen2Dataの処理中 Then
            Exit Sub
        End If

        With クライアントForm

        End With
        InvokeScreen2Data()
        m事業所リスト.RefreshJigyosyoList()
        Return

    End Sub

    ''' <summary>
    ''' Called once from the constructor after the combo is filled; the municipal add-on combo is
    ''' routed to the radio handler so it also gets the office-default warning.
    ''' </summary>
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.radio給付単位_１ヶ月.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
        AddHandler クライアントForm.radio給付単位_日割り.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
        AddHandler クライアントForm.radio夜間対応型訪問介護費_Ⅰ.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
        AddHandler クライアントForm.radio夜間対応型訪問介護費_Ⅱ.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
        AddHandler クライアントForm.radio基本のみ.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
        AddHandler クライアントForm.radio定期巡回.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
        AddHandler クライアントForm.radio随時訪問サービス_Ⅰ.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
        AddHandler クライアントForm.radio随時訪問サービス_Ⅱ.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
        AddHandler クライアントForm.cmb日割_開始日.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.cmb日割_終了日.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.radio２４時間通報対応加算_対応不可.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
        AddHandler クライアントForm.radio２４時間通報対応加算_対応可.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
        AddHandler クライアントForm.cmb市町村独自加算.SelectedIndexChanged, AddressOf クライアントForm_RadioButton_Changed
    End Sub

    'base Class の場所移動
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(sender As Object, e As System.EventArgs)
        ' The base class handles the time change first; the recompute is skipped while the guard
        ' is set.
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If mIsScreen2Dataの処理中 Then
            Exit Sub
        End If

        InvokeScreen2Data()
        Return
    End Sub

    Public Overrides Sub クライアントForm_Clickカレンダー日付(sender As MyCalendar, clickDate As System.DateTime, dayList() As Boolean)
        ' The base class records the clicked day before the recompute reads the calendar's
        ' selected days.
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If mIsScreen2Dataの処理中 Then
            Exit Sub
        End If
        InvokeScreen2Data()
    End Sub

End Class
