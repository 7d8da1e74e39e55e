''' <summary>
''' Drives a list screen where staff record one day's 食事摂取 for every resident, for one meal or snack
''' slot at a time. It builds an fV4_日常生活_食事摂取_一覧設定 form and adds seven extra columns to its list
''' control: six combo buttons and one image button. Any change to a filter control runs
''' クライアントForm_検索コントロールChange. That handler stores the criteria in the m検索条件 fields, rebuilds the
''' rows in make利用者リスト from 食事管理情報 and the day's T_日常業務_食事摂取記録 rows, and refreshes the averages. The
''' overridden Is条件_一致 decides which rows match. Cell values reach the list through
''' クライアントForm_MyRequestボタン値 and come back through クライアントForm_MyButtonClick, which edits the
''' in-memory records and sets IsUpdate. Click_保存ボタン writes those records through updateProc, while
''' mIsIgnoreEvent stops programmatic control changes from starting another search.
''' </summary>
Public Class cV4_日常業務_食事摂取_一覧設定

    Inherits c一覧表示_基本クラス
    ''' <summary>
    ''' Created in initControls and released in クライアントForm_Nothing; most instance members reach
    ''' their controls through this field, so it must be set before any of them runs.
    ''' </summary>
    Private WithEvents クライアントForm As fV4_日常生活_食事摂取_一覧設定
    Overrides ReadOnly Property 画面_背景Picture() As PictureBox
        Get
            Return クライアントForm.PictureBox1
        End Get
    End Property

    Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    '食事摂取の デフォルト値
    ':一掃設定, 利用者別設定 を開く時に設定されるデフォルト値
    Public Shared 食事摂取_デフォルト値_食事_主食 As String
    ''' <summary>
    ''' These shared defaults are filled by Init食事摂取_デフォルト値 and written onto rows by the 完食 bulk
    ''' action; the 汁物, お茶類 and 飲み物 values also become the combo buttons' defaultValue.
    ''' </summary>
    Public Shared 食事摂取_デフォルト値_食事_副食 As String
    Public Shared 食事摂取_デフォルト値_食事_汁物 As String
    Public Shared 食事摂取_デフォルト値_食事_お茶類 As String

    ''' <summary>
    ''' Init食事摂取_デフォルト値 takes 主食, 副食 and おやつ from the first entry of each combo list, so those lists
    ''' need at least one entry; the other three are fixed internal keys.
    ''' </summary>
    Public Shared 食事摂取_デフォルト値_おやつ_おやつ As String
    Public Shared 食事摂取_デフォルト値_おやつ_飲み物 As String

    '========================================================
    'デフォルト値設定
    Public Shared Sub Init食事摂取_デフォルト値()
        食事摂取_デフォルト値_食事_主食 = cデータ_食事摂取.ComboData_食事_主食(0).内部キー
        食事摂取_デフォルト値_食事_副食 = cデータ_食事摂取.ComboData_食事_副食(0).内部キー
        食事摂取_デフォルト値_食事_汁物 = "140"
        食事摂取_デフォルト値_食事_お茶類 = "100"
        食事摂取_デフォルト値_おやつ_おやつ = cデータ_食事摂取.ComboData_おやつ_おやつ(0).内部キー
        食事摂取_デフォルト値_おやつ_飲み物 = "100"
    End Sub

    Private mPageNo As en画面モード
    ''' <summary>
    ''' Holds the form's date control, assigned in initControls; 検索コントロールChange reads the search
    ''' date from it.
    ''' </summary>
    Dim mDate対象年月日 As MyDate
    Dim mクリック直前_Date日付 As Date  'mDateが変わる前の日付
    ''' <summary>
    ''' Raised around programmatic control changes so that 検索コントロールChange and set日付情報 return without
    ''' searching again.
    ''' </summary>
    Private mIsIgnoreEvent As Boolean   'イベントを捨てる

    Overrides ReadOnly Property 画面_SelectList() As My一覧SelectList
        Get
            Return クライアントForm.My一覧SelectListコントロール付き1.My一覧SelectList1
        End Get
    End Property
    Overrides ReadOnly Property 画面_lbl表示件数() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl表示件数
        End Get
    End Property

    ''' <summary>
    ''' Builds the form and its controls first, then hands the form to Run; the wait cursor set here
    ''' is cleared in クライアントForm_Myプログラム開始.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        mPageNo = en画面モード.一覧設定

        ' initControls ends with set日付情報, which runs the first search unless events are being
        ' ignored, so the list is filled before the form is handed over.
        initControls()

        ' Must come after initControls, which creates the form that is passed on here.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        クライアントForm.Cursor = System.Windows.Forms.Cursors.WaitCursor
    End Sub
    ''' <summary>
    ''' Creates the form and adapts labels and buttons to the operating mode and the snack setting.
    ''' It defines the list's extra columns and attaches the handlers. The first search runs through
    ''' set日付情報 before the filter controls' handlers are attached.
    ''' </summary>
    Private Sub initControls()

        クライアントForm = New fV4_日常生活_食事摂取_一覧設定
        クライアントForm.btn印刷.Visible = False
        ' makeCombo selects the first building entry before the SelectedIndexChanged handler is
        ' attached below, so that selection starts no search. m検索条件_建物区分 stays Nothing, which VB
        ' compares equal to "", so the building filter stays off.
        makeCombo()
        With クライアントForm
            If fc.Is居住モード Then
                .Label36.Visible = False    ':受診
                .Label8.Visible = False     ':起床
                .Label9.Visible = False     ':臥床
                .Label20.Visible = False    ':入浴
                .Label12.Visible = False    ':運動
                .Label13.Visible = False    ':中止
                .Label29.Visible = False
            End If
            If fc.Is居住モード OrElse fc.Is生活介護版 Then
                .zBaseスケジュール区分.Visible = False
            End If

            ' Both header panels use the colour returned for Run.MajorNo.
            .zBase見出し.BackColor = Run.Get背景色と枠色(Run.MajorNo)
            .zBase合計.BackColor = .zBase見出し.BackColor
            Init食事摂取_デフォルト値()
            ' Created once here and reused by make利用者リスト, which loads a month of schedules into it
            ' on every search; it must exist before set日付情報 runs the first search.
            mスケジュール情報 = New cデータ_利用者_スケジュール情報(CDate("平成21年4月1日"), CDate("2020/12/31"), 0, True)

            .lbl目安.Text = mCashManager.m初期値情報.食事_目安などコメント

            ' With the 午後のみ snack setting, the am-snack button is hidden and the remaining buttons
            ' shift one slot left. The order of the three assignments matters because each reads a
            ' Left value that no earlier line has overwritten yet.
            If mCashManager.m初期値情報.食事_おやつ = "午後のみ" Then
                .btn食事_amおやつ.Visible = False
                .btn食事_夕食.Left = .btn食事_pmおやつ.Left
                .btn食事_pmおやつ.Left = .btn食事_昼食.Left
                .btn食事_昼食.Left = .btn食事_amおやつ.Left
            End If


            AddHandler .btn保存.Click, AddressOf Click_保存ボタン


            Dim index As Integer
            ' Base width of one intake column; the column positions below are derived from it.
            Const mOne_ctl_left_基本 = 48

            Dim one_ctl As New My一覧SelectListコントロール付き.cExtraコントロール_定義()
            Dim ctls As My一覧SelectListコントロール付き.cExtraコントロール_定義()

            'コントロールの設置
            index = -1
            ' Seven columns: indexes 0 to 3 hold the meal fields, 4 and 5 the snack fields, and 6
            ' the image button. These match the カラムIndex values handled in
            ' クライアントForm_MyRequestボタン値 and クライアントForm_MyButtonClick.
            ReDim ctls(7 - 1)

            '1
            index = index + 1
            ctls(index) = one_ctl
            ''''''''''''''''''''''''''''''
            'ＭｙButtonを設置
            With one_ctl
                .ctl = New MyComboButton
                ' The first column starts at 48 + 78 = 126 and is 48 wide; each following meal
                ' column starts 48 + 2 = 50 further on, giving 176, 226 and 276.
                .left = mOne_ctl_left_基本 + 78
                .width = mOne_ctl_left_基本
                .comboList = cデータ_食事摂取.ComboData_食事_主食
            End With

            one_ctl = New My一覧SelectListコントロール付き.cExtraコントロール_定義()
            index = index + 1
            ctls(index) = one_ctl
            ''''''''''''''''''''''''''''''
            'ＭｙButtonを設置
            With one_ctl
                .ctl = New MyComboButton
                .left = ctls(index - 1).left + mOne_ctl_left_基本 + 2
                .width = mOne_ctl_left_基本
                .comboList = cデータ_食事摂取.ComboData_食事_副食
            End With

            one_ctl = New My一覧SelectListコントロール付き.cExtraコントロール_定義()
            index = index + 1
            ctls(index) = one_ctl
            ''''''''''''''''''''''''''''''
            'ＭｙButtonを設置
            With one_ctl
                .ctl = New MyComboButton
                .left = ctls(index - 1).left + mOne_ctl_left_基本 + 2
                .width = mOne_ctl_left_基本
                .comboList = cデータ_食事摂取.ComboData_食事_汁物
                ' Only the 汁物, お茶類 and 飲み物 columns get a defaultValue; the 主食, 副食 and おやつ columns
                ' get none here.
                .defaultValue = 食事摂取_デフォルト値_食事_汁物
            End With

            one_ctl = New My一覧SelectListコントロール付き.cExtraコントロール_定義()
            index = index + 1
            ctls(index) = one_ctl
            ''''''''''''''''''''''''''''''
            'ＭｙButtonを設置
            With one_ctl
                .ctl = New MyComboButton
                .left = ctls(index - 1).left + mOne_ctl_left_基本 + 2
                .width = mOne_ctl_left_基本
                .comboList = cデータ_食事摂取.ComboData_食事_お茶類
                .defaultValue = 食事摂取_デフォルト値_食事_お茶類
            End With


            ''''''''''''''''''''''''
            ''おやつ
            one_ctl = New My一覧SelectListコントロール付き.cExtraコントロール_定義()
            index = index + 1
            ctls(index) = one_ctl
            ''''''''''''''''''''''''''''''
            'ＭｙButtonを設置
            With one_ctl
                .ctl = New MyComboButton
                ' Snack columns reuse the meal area: おやつ starts at the 主食 position, 126, and is
                ' twice as wide, 96.
                .left = ctls(0).left
                .width = mOne_ctl_left_基本 * 2
                .comboList = cデータ_食事摂取.ComboData_おやつ_おやつ
            End With

            one_ctl = New My一覧SelectListコントロール付き.cExtraコントロール_定義()
            index = index + 1
            ctls(index) = one_ctl
            ''''''''''''''''''''''''''''''
            'ＭｙButtonを設置
            With one_ctl
                .ctl = New MyComboButton
                ' 飲み物 follows おやつ after a gap of 2, at 126 + 96 + 2 = 224, with the same width of
                ' 96.
                .left = ctls(index - 1).left + ctls(index - 1).width + 2
                .width = ctls(index - 1).width
                .comboList = cデータ_食事摂取.ComboData_おやつ_飲み物
                .defaultValue = 食事摂取_デフォルト値_おやつ_飲み物
            End With

            one_ctl = New My一覧SelectListコントロール付き.cExtraコントロール_定義()
            index = index + 1
            ctls(index) = one_ctl
            ''''''''''''''''''''''''''''''
            'ＭｙButtonを設置
            With one_ctl
                ' The image button sits at a fixed 338 with width 11; it is column index 6, for
                ' which クライアントForm_MyRequestボタン値 supplies the メモ text.
                .ctl = New MyImageボタン
                .left = 338
                .width = 11
            End With
            ''''''''''''''''''''''''''''''
            ''オリジナルコントロールをコントロール配列に加えた
            ''その後の加工は必要ない

            .My一覧SelectListコントロール付き1._CreateControl(ctls, -1)

            ' The list control pulls cell values through _MyRequestボタン値 and reports the user's
            ' choices through _MyButtonClick.
            AddHandler .My一覧SelectListコントロール付き1._MyRequestボタン値, AddressOf クライアントForm_MyRequestボタン値
            AddHandler .My一覧SelectListコントロール付き1._MyButtonClick, AddressOf クライアントForm_MyButtonClick

        End With

        Dim 一覧ボタン As MyButton
        Dim list一覧ボタンList() As MyButton  '一覧表示系ボタン
        Dim child検索コントロールall() As Control

        With クライアントForm
            .btn一覧設定._MyIs選択状態 = True
            ' 朝食 is cleared first, and the current time then selects one of the three meal
            ' buttons.
            .btn食事_朝食._MyIs選択状態 = False

            ' Times are compared as strings. From 18:00 until midnight 夕食 is selected.
            If fc.d日付関係.時間HM(fc.d日付関係.当日, False) < "12:00" Then
                .btn食事_朝食._MyIs選択状態 = True
                ' The slot criterion is set directly here because no search handler is attached to
                ' these buttons yet.
                m検索条件_食事またはおやつ = "朝食"
            ElseIf fc.d日付関係.時間HM(fc.d日付関係.当日, False) < "18:00" Then
                .btn食事_昼食._MyIs選択状態 = True
                m検索条件_食事またはおやつ = "昼食"
            Else
                .btn食事_夕食._MyIs選択状態 = True
                m検索条件_食事またはおやつ = "夕食"
            End If
            mDate対象年月日 = .date対象年月日
            list一覧ボタンList = New MyButton() {.btn一覧設定, .btn利用者別設定}
            ' Set before the handler on the next line is attached, so this assignment does not
            ' fire 検索コントロールChange; set日付情報 runs the first search instead.
            .date対象年月日._My日付 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日))
            AddHandler .date対象年月日._MyTextChanged, AddressOf クライアントForm_検索コントロールChange

            '検索条件が変更されたイベントのリストを作る
            ReDim child検索コントロールall(10 - 1)
            ' These ten filter controls all route their change events to 検索コントロールChange; the loop
            ' further down picks the event by control type.
            child検索コントロールall(0) = .CheckBox4
            child検索コントロールall(1) = .btn食事_朝食
            child検索コントロールall(2) = .btn食事_amおやつ
            child検索コントロールall(3) = .btn食事_昼食
            child検索コントロールall(4) = .btn食事_pmおやつ
            child検索コントロールall(5) = .btn食事_夕食
            child検索コントロールall(6) = .CheckBox1
            child検索コントロールall(7) = .CheckBox2
            child検索コントロールall(8) = .CheckBox3
            child検索コントロールall(9) = .cmb建物区分

        End With


        ' Runs the first search for today's date and the slot chosen by the time of day.
        set日付情報()


        ' Both view buttons get a Clicking check, which can veto the switch, and a Click handler
        ' that changes the page.
        For Each 一覧ボタン In list一覧ボタンList
            AddHandler 一覧ボタン._MyClicking, AddressOf クライアントForm_一覧表示ボタンClicking
            AddHandler 一覧ボタン._MyClick, AddressOf クライアントForm_一覧表示ボタンClick
        Next


        ' In 生活介護 and 居住 modes a caption is added to the left of the building combo. Its Left is
        ' the combo's Left minus the caption's own width minus 2, read after AutoSize and Text are
        ' set.
        If fc.Is生活介護版 OrElse fc.Is居住モード Then
            Dim lblフロア As New System.Windows.Forms.Label

            クライアントForm.cmb建物区分.Parent.Controls.Add(lblフロア)
            With lblフロア
                .AutoSize = True
                .Text = "フロア情報："
                .Left = クライアントForm.cmb建物区分.Left - .Width - 2
                .Top = クライアントForm.cmb建物区分.Top + 4
            End With
            クライアントForm.zBaseスケジュール区分.Visible = False
        End If
        ' Attaches 検索コントロールChange to the event each control type raises on change:
        ' SelectedIndexChanged, CheckedChanged or _MyClick.
        For Each コントロール In child検索コントロールall
            If TypeOf コントロール Is ComboBox Then
                AddHandler CType(コントロール, ComboBox).SelectedIndexChanged, AddressOf クライアントForm_検索コントロールChange
            ElseIf TypeOf コントロール Is CheckBox Then
                AddHandler CType(コントロール, CheckBox).CheckedChanged, AddressOf クライアントForm_検索コントロールChange
            ElseIf TypeOf コントロール Is MyButton Then
                AddHandler CType(コントロール, MyButton)._MyClick, AddressOf クライアントForm_検索コントロールChange
            End If
        Next
        ' Handler for the 完食 bulk button; クライアントForm_Myプログラム開始 hides the button unless the debug
        ' setting is on.
        AddHandler クライアントForm.btn完食一括設定.Click,
        AddressOf クライアントForm_btn完食一括設定Click
    End Sub
    ''' <summary>
    ''' Fills the displayed rows with the default intake values for the current slot. It then writes
    ''' those values onto the records of rows that are neither absent nor stopped, adding a record
    ''' where no keyed record matches. Finally it marks the screen as changed so the values can be
    ''' saved.
    ''' </summary>
    Private Sub クライアントForm_btn完食一括設定Click(sender As Object, e As EventArgs)

        If MsgBox("全員に対し、「完食」を設定しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        ' This first pass changes every row shown, absent and stopped ones included; only the
        ' second pass skips those, so they show the defaults but get no record.
        For Each a一覧table As c一覧表示_データクラス In 表示データリスト

            With a一覧table
                ' Slot names containing 食 (朝食, 昼食, 夕食) get the four meal defaults; amおやつ and pmおやつ
                ' get the two snack defaults.
                If 0 < InStr(m検索条件_食事またはおやつ, "食") Then
                    .日常業務_食事摂取_主食 = 食事摂取_デフォルト値_食事_主食
                    .日常業務_食事摂取_副食 = 食事摂取_デフォルト値_食事_副食
                    .日常業務_食事摂取_汁物 = 食事摂取_デフォルト値_食事_汁物
                    .日常業務_食事摂取_お茶類 = 食事摂取_デフォルト値_食事_お茶類
                ElseIf 0 < InStr(m検索条件_食事またはおやつ, "おやつ") Then
                    .日常業務_食事摂取_おやつ = 食事摂取_デフォルト値_おやつ_おやつ
                    .日常業務_食事摂取_飲み物 = 食事摂取_デフォルト値_おやつ_飲み物
                End If
            End With
        Next

        Dim Is更新あり As Boolean

        For Each a一覧table As c一覧表示_データクラス In 表示データリスト

            With a一覧table

                ' Absent residents and both kinds of meal stop are left without a record.
                If .表示用_利用者_入居者不在 OrElse
                    .日常業務_食事摂取_Is食止め OrElse
                    .日常業務_食事摂取_Is食事箋または連絡票の退所による食止め Then
                    Continue For
                End If
                Is更新あり = False

                For Each a食事摂取 As cデータ_食事摂取 In m全利用者分_食事摂取データリスト
                    ' A record matches only when its key is non-empty and equal to the row's key,
                    ' so rows whose record was never saved fall through to the add branch.
                    If "" <> a食事摂取.更新キー AndAlso a食事摂取.更新キー = .日常業務_食事摂取_更新キー Then

                        ' The record's own 区分 decides which fields are copied, not the current
                        ' search slot.
                        If 0 < InStr(a食事摂取.食事摂取_区分, "食") Then
                            a食事摂取.食事_主食 = .日常業務_食事摂取_主食
                            a食事摂取.食事_副食 = .日常業務_食事摂取_副食
                            a食事摂取.食事_汁物 = .日常業務_食事摂取_汁物
                            a食事摂取.食事_お茶類 = .日常業務_食事摂取_お茶類
                        ElseIf 0 < InStr(a食事摂取.食事摂取_区分, "おやつ") Then
                            a食事摂取.おやつ_おやつ = .日常業務_食事摂取_おやつ
                            a食事摂取.おやつ_飲み物 = .日常業務_食事摂取_飲み物
                        End If
                        a食事摂取.Is更新あり = True
                        Is更新あり = True
                        Exit For
                    End If
                Next

                'Is更新ありが初期値

                If Is更新あり = False Then
                    ' No keyed record matched, so a keyless one is added, which updateProc later
                    ' appends with a GUID; snack slots pass two values and meal slots four.
                    If 0 < InStr(m検索条件_食事またはおやつ, "おやつ") Then
                        cデータ_食事摂取.Add利用者(m全利用者分_食事摂取データリスト,
                                "", .食事管理情報_登録状況一覧用_データ.FK_利用者, .日常業務_食事摂取_対象年月日,
                                                m検索条件_食事またはおやつ,
                                                  .日常業務_食事摂取_おやつ, .日常業務_食事摂取_飲み物)
                    Else
                        cデータ_食事摂取.Add利用者(m全利用者分_食事摂取データリスト,
                                "", .食事管理情報_登録状況一覧用_データ.FK_利用者, .日常業務_食事摂取_対象年月日,
                                                m検索条件_食事またはおやつ,
                                                  .日常業務_食事摂取_主食, .日常業務_食事摂取_副食, .日常業務_食事摂取_汁物, .日常業務_食事摂取_お茶類)
                    End If
                End If
            End With
        Next
        クライアントForm.My一覧SelectListコントロール付き1.Refresh()
        ' Averages are recomputed from the rows just changed.
        Me.show平均_喫食率_喫飲量()

        クライアントForm.btn保存.Enabled = True
        Me.IsUpdate = True
    End Sub
    ''' <summary>
    ''' Fills the building combo from mCashManager.mRoom and selects its first entry; initControls
    ''' calls this before any handler is attached to the combo.
    ''' </summary>
    Private Sub makeCombo()
        '-- 建物区分
        cデータ_NewType_登録_部屋情報.Make建物区分Combo(mCashManager.mRoom, クライアントForm.cmb建物区分)
        クライアントForm.cmb建物区分.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Hides the 完食 bulk button unless PropIni enables it, runs the base start-up, then clears the
    ''' wait cursor set in the constructor.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()

        If PropIni.IsDebug_食事摂取_完食一括設定 = False Then
            クライアントForm.btn完食一括設定.Visible = False
        End If

        MyBase.クライアントForm_Myプログラム開始()
        クライアントForm.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Copies the date control's value to the date panel and stores it in mクリック直前_Date日付. Unless
    ''' events are being ignored, it then runs 検索コントロールChange as if the date control had changed.
    ''' </summary>
    Private Sub set日付情報()

        Dim mDate As Date = クライアントForm.date対象年月日._My日付

        With クライアントForm
            mクリック直前_Date日付 = mDate

            .My日付表示パネル1._My日付 = mDate
            If mIsIgnoreEvent = False Then
                クライアントForm_検索コントロールChange(.date対象年月日, Nothing)
            End If

        End With
    End Sub


    ''' <summary>
    ''' Has no effect here; this screen shows no shared category list, see 選択タブとカテゴリ別_共通リスト表示.
    ''' </summary>
    Overrides Sub カテゴリ別共通リスト_Click(PK_Key As String)

    End Sub

    ''' <summary>
    ''' Supplies the value of one cell for a row of 表示データリスト; absent residents get Nothing for every
    ''' column.
    ''' </summary>
    Private Sub クライアントForm_MyRequestボタン値(ByRef value As Object, データ絶対位置_Index As Integer, カラムIndex As Integer, ctl As System.Windows.Forms.Control)
        ' True when one of the three meal buttons is selected, false for either snack slot.
        Dim Isモード一致 As Boolean = _
        (クライアントForm.btn食事_朝食._MyIs選択状態 OrElse
                    クライアントForm.btn食事_昼食._MyIs選択状態 OrElse
                      クライアントForm.btn食事_夕食._MyIs選択状態)

        ' An index outside 0 to Count - 1 leaves the ByRef value untouched.
        If 0 <= データ絶対位置_Index AndAlso データ絶対位置_Index < 表示データリスト.Count Then
            'OK
        Else
            Exit Sub
        End If

        With 表示データリスト(データ絶対位置_Index)
            With 表示データリスト(データ絶対位置_Index)

                If .表示用_利用者_入居者不在 Then
                    value = Nothing
                    Exit Sub
                End If
                ' Meal columns 0 to 3 get a value only in meal mode. In snack mode they stay
                ' Nothing, while in meal mode a column gets at least "" when its field is Nothing.
                If 0 = カラムIndex Then
                    value = Nothing

                    If Isモード一致 Then
                        value = ""
                        If .日常業務_食事摂取_主食 IsNot Nothing Then
                            value = .日常業務_食事摂取_主食
                        End If
                    End If
                ElseIf 1 = カラムIndex Then
                    value = Nothing

                    If Isモード一致 Then
                        value = ""
                        If .日常業務_食事摂取_副食 IsNot Nothing Then
                            value = .日常業務_食事摂取_副食
                        End If
                    End If
                ElseIf 2 = カラムIndex Then
                    value = Nothing

                    If Isモード一致 Then
                        value = ""
                        If .日常業務_食事摂取_汁物 IsNot Nothing Then
                            value = .日常業務_食事摂取_汁物
                        End If
                    End If
                ElseIf 3 = カラムIndex Then
                    value = Nothing

                    If Isモード一致 Then
                        value = ""
                        If .日常業務_食事摂取_お茶類 IsNot Nothing Then
                            value = .日常業務_食事摂取_お茶類
                        End If
                    End If
                ElseIf 4 = カラムIndex Then
                    ' The inverse test: snack columns are filled only when no meal button is
                    ' selected.
                    value = Nothing
                    If Isモード一致 = False Then
                        value = ""
                        If .日常業務_食事摂取_おやつ IsNot Nothing Then
                            value = .日常業務_食事摂取_おやつ
                        End If
                    End If
                ElseIf 5 = カラムIndex Then
                    value = Nothing
                    If Isモード一致 = False Then
                        value = ""
                        If .日常業務_食事摂取_飲み物 IsNot Nothing Then
                            value = .日常業務_食事摂取_飲み物
                        End If
                    End If

                ElseIf 6 = カラムIndex Then
                    ' Column 6 shows the メモ with vertical tabs turned into line breaks; a Nothing
                    ' memo leaves the value as passed in.
                    If .日常業務_食事摂取_メモ IsNot Nothing Then
                        value = Replace(.日常業務_食事摂取_メモ, vbVerticalTab, vbCrLf)
                    End If
                End If
            End With
        End With
    End Sub

    ''' <summary>
    ''' Stores one combo choice on its row and copies all six intake fields onto the matching keyed
    ''' record, or adds a new record when none matches. It then enables saving and refreshes the
    ''' averages.
    ''' </summary>
    Private Sub クライアントForm_MyButtonClick(sender As Object, データ絶対位置_Index As Integer, cd As cComboData, カラムIndex As Integer)

        ' The record list is Nothing until make利用者リスト has run once.
        If m全利用者分_食事摂取データリスト Is Nothing Then Exit Sub

        ' A combo with no selected item stores "".
        Dim value As String = ""
        If CType(sender, MyComboButton).SelectedItem IsNot Nothing Then
            value = CType(sender, MyComboButton).SelectedItem.内部キー
        End If

        If 0 = カラムIndex Then
            表示データリスト(データ絶対位置_Index).日常業務_食事摂取_主食 = value
        ElseIf 1 = カラムIndex Then
            表示データリスト(データ絶対位置_Index).日常業務_食事摂取_副食 = value
        ElseIf 2 = カラムIndex Then
            表示データリスト(データ絶対位置_Index).日常業務_食事摂取_汁物 = value
        ElseIf 3 = カラムIndex Then
            表示データリスト(データ絶対位置_Index).日常業務_食事摂取_お茶類 = value
        ElseIf 4 = カラムIndex Then
            表示データリスト(データ絶対位置_Index).日常業務_食事摂取_おやつ = value
        ElseIf 5 = カラムIndex Then
            表示データリスト(データ絶対位置_Index).日常業務_食事摂取_飲み物 = value
        End If


        Dim Is更新あり As Boolean = False

        For Each a食事摂取 As cデータ_食事摂取 In m全利用者分_食事摂取データリスト
            With a食事摂取
                ' All six fields are copied whatever the slot; the row holds the record's other
                ' fields from make利用者リスト, so those are written back unchanged.
                If "" <> .更新キー AndAlso .更新キー = 表示データリスト(データ絶対位置_Index).日常業務_食事摂取_更新キー Then

                    a食事摂取.食事_主食 = 表示データリスト(データ絶対位置_Index).日常業務_食事摂取_主食
                    a食事摂取.食事_副食 = 表示データリスト(データ絶対位置_Index).日常業務_食事摂取_副食
                    a食事摂取.食事_汁物 = 表示データリスト(データ絶対位置_Index).日常業務_食事摂取_汁物
                    a食事摂取.食事_お茶類 = 表示データリスト(データ絶対位置_Index).日常業務_食事摂取_お茶類

                    a食事摂取.おやつ_おやつ = 表示データリスト(データ絶対位置_Index).日常業務_食事摂取_おやつ
                    a食事摂取.おやつ_飲み物 = 表示データリスト(データ絶対位置_Index).日常業務_食事摂取_飲み物

                    a食事摂取.Is更新あり = True
                    Me.IsUpdate = True
                    クライアントForm.btn保存.Enabled = True
                    Is更新あり = True
                    Exit For
                End If
            End With
        Next

        'Is更新ありが初期値

        If Is更新あり = False Then
            ' Without a keyed match a new record is added with an empty key; snack slots pass only
            ' おやつ and 飲み物, meal slots the four meal values.
            If 0 < InStr(m検索条件_食事またはおやつ, "おやつ") Then
                cデータ_食事摂取.Add利用者(m全利用者分_食事摂取データリスト,
                        "", 表示データリスト(データ絶対位置_Index).食事管理情報_登録状況一覧用_データ.FK_利用者, 表示データリスト(データ絶対位置_Index).日常業務_食事摂取_対象年月日,
                                        m検索条件_食事またはおやつ,
                                          表示データリスト(データ絶対位置_Index).日常業務_食事摂取_おやつ, 表示データリスト(データ絶対位置_Index).日常業務_食事摂取_飲み物)
            Else
                cデータ_食事摂取.Add利用者(m全利用者分_食事摂取データリスト,
                        "", 表示データリスト(データ絶対位置_Index).食事管理情報_登録状況一覧用_データ.FK_利用者, 表示データリスト(データ絶対位置_Index).日常業務_食事摂取_対象年月日,
                                        m検索条件_食事またはおやつ,
                                          表示データリスト(データ絶対位置_Index).日常業務_食事摂取_主食, 表示データリスト(データ絶対位置_Index).日常業務_食事摂取_副食, 表示データリスト(データ絶対位置_Index).日常業務_食事摂取_汁物, 表示データリスト(データ絶対位置_Index).日常業務_食事摂取_お茶類)
            End If
            Me.IsUpdate = True
            クライアントForm.btn保存.Enabled = True
        End If

        Me.show平均_喫食率_喫飲量()
    End Sub
    ''' <summary>
    ''' Saves only when IsUpdate is set. The status is preset to 成功, so an early No also reports
    ''' success; only Cancel reports ユーザがキャンセル.
    ''' </summary>
    Overrides Sub Click_保存ボタン(sender As System.Object, e As System.EventArgs)

        If IsUpdate = False Then Exit Sub
        mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功

        Dim msg As MsgBoxResult = MsgBoxResult.Yes

        ' The question is always asked when leaving for another screen; otherwise it is asked only
        ' when PropIni does not turn the confirmation off. Without a question the answer counts as
        ' Yes.
        If Me.Is他の画面へ移ろうとしているとき OrElse PropIni.Is保存確認メッセージなし = False Then
            msg = MsgBox("保存しますか？", MsgBoxStyle.YesNoCancel)
        End If
        ' Answering No while leaving drops the pending changes by clearing IsUpdate; No on a plain
        ' save keeps them pending.
        If msg = MsgBoxResult.No Then
            If Me.Is他の画面へ移ろうとしているとき Then
                IsUpdate = False
            End If
            Exit Sub

        ElseIf msg = MsgBoxResult.Cancel Then
            mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザがキャンセル
            Exit Sub

        End If

        ' Flags are reset only after a successful write, so a failed save leaves the changes
        ' pending for another try.
        If InvokeSaveData(False) = True Then
            cデータ_食事摂取.Reset更新あり(m全利用者分_食事摂取データリスト)
            Me.IsUpdate = False
            クライアントForm.btn保存.Enabled = False

        End If


    End Sub

    ''' <summary>
    ''' Passes updateProc to LockありのDB更新 of the cAdo object from fc.AdoObj_Upd and returns that
    ''' call's result.
    ''' </summary>
    Overrides Function InvokeSaveData(isNew As Boolean) As Boolean
        Dim adoObj As cAdo = fc.AdoObj_Upd
        Return adoObj.LockありのDB更新(AddressOf updateProc)
    End Function


    ''' <summary>
    ''' Writes the day's changes in two passes. First, changed records that already have a key are
    ''' updated row by row; then keyless records are appended with a new GUID. Both passes stamp
    ''' screen ID 1, the login user and that user's name, and the function returns True once both
    ''' passes finish.
    ''' </summary>
    Private Function updateProc(adoObj As cAdo) As Boolean
        ' Collects the 更新キー of each changed, already keyed record; the list's Text becomes the
        ' [更新キー] condition of the select below.
        Dim a削除更新キーリスト As New cSqlString

        For Each a対象食事摂取 As cデータ_食事摂取 In m全利用者分_食事摂取データリスト
            If a対象食事摂取.Is更新あり AndAlso "" <> a対象食事摂取.更新キー Then
                a削除更新キーリスト.Add(a対象食事摂取.更新キー, True, "'", ",", "")
            End If
        Next

        Dim adoServer As cAdo
        Dim a食事摂取 As cデータ_食事摂取

        '食事管理情報
        For Each adoServer In New SelectUpdate("T_日常業務_食事摂取記録", a削除更新キーリスト.Text("[更新キー]", False, False), Nothing)
            ' Each selected database row is matched to its in-memory record by key, and the inner
            ' loop stops at the first match, changed or not.
            With adoServer

                For Each a食事摂取 In m全利用者分_食事摂取データリスト
                    If a食事摂取.更新キー = .GetString("[更新キー]") Then
                        If a食事摂取.Is更新あり Then
                            a食事摂取.設定画面ID = 1
                            a食事摂取.職員コード = PropRes.LoginUserId
                            a食事摂取.職員名 = mCashManager.Get職員情報(a食事摂取.職員コード).氏名
                            .Save_1レコード(a食事摂取, cデータ_食事摂取.MyPublicFieldList)
                        End If
                        Exit For
                    End If
                Next
            End With
        Next

        ' Keyless records are new, and each gets a fresh GUID as its 更新キー before its fields are
        ' saved into the appended row.
        adoObj.GetRs_Update("T_日常業務_食事摂取記録", "")
        For Each a食事摂取 In m全利用者分_食事摂取データリスト
            If "" = a食事摂取.更新キー Then
                adoObj.Append()
                a食事摂取.更新キー = Guid.NewGuid.ToString
                a食事摂取.設定画面ID = 1
                a食事摂取.職員コード = PropRes.LoginUserId
                a食事摂取.職員名 = mCashManager.Get職員情報(a食事摂取.職員コード).氏名
                adoObj.Save_1レコード(a食事摂取, cデータ_食事摂取.MyPublicFieldList)
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Rejects a date after today. It shows a message and puts the date control back to the last
    ''' accepted search date, raising mIsIgnoreEvent so the restore does not start another search.
    ''' </summary>
    Private Function is対象年月日チェック(i設定日付 As Date) As Boolean

        With クライアントForm

            ' Today is the limit: today passes and tomorrow fails.
            If .date対象年月日._My日付 > CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日)) Then
                MsgBox("当日以降の日付は設定できません")
                mIsIgnoreEvent = True
                .date対象年月日._My日付 = m検索条件_対象年月日
                mIsIgnoreEvent = False
                Return False
            Else
                Return True
            End If

        End With
    End Function

    ''' <summary>
    ''' The last accepted search criteria, written by 検索コントロールチェンジ after a change is accepted and
    ''' used to restore the controls when the pending-changes prompt is cancelled; Is条件_一致 and
    ''' make利用者リスト read them.
    ''' </summary>
    Private m検索条件_対象年月日 As Date
    Private m検索条件_食事またはおやつ As String
    ''' <summary>
    ''' Check-box criteria hold a marker word or "", so "" means that filter is off.
    ''' </summary>
    Private m検索条件_未入力のみ表示 As String
    Private m検索条件_施設入所区分_通所 As String
    Private m検索条件_施設入所区分_ショート As String
    Private m検索条件_施設入所区分_入所 As String

    Private m検索条件_建物区分 As String

    ''' <summary>
    ''' Handles any filter change. With nothing pending it only validates the date. With pending
    ''' changes it first lets カテゴリ別共通リスト_Clicking decide, and on a cancel it restores every control
    ''' from the m検索条件 fields and stops. An accepted change updates the criteria, rebuilds the list
    ''' and shows the new averages.
    ''' </summary>
    Private Sub クライアントForm_検索コントロールChange(sender As Object, e As System.EventArgs)
        With クライアントForm
            If mIsIgnoreEvent Then Exit Sub 'イベントを捨てる

            If IsUpdate = False Then
                If sender.Equals(.date対象年月日) Then
                    If is対象年月日チェック(.date対象年月日._My日付) = False Then
                        Exit Sub
                    End If

                End If
            Else

                ' Events stay suppressed while the pending-change question is handled, so control
                ' changes made meanwhile do not re-enter this handler.
                mIsIgnoreEvent = True
                Dim isCancel As Boolean = False

                ' Click_保存ボタン reads this flag to decide whether to ask and whether No drops the
                ' changes; it is set only for the duration of the call.
                Me.Is他の画面へ移ろうとしているとき = True
                カテゴリ別共通リスト_Clicking(isCancel)
                Me.Is他の画面へ移ろうとしているとき = False


                ' ''''''''''''''''''''''''''''''''''''
                If isCancel = False Then
                    If sender.Equals(.date対象年月日) Then
                        If is対象年月日チェック(.date対象年月日._My日付) = False Then
                            Exit Sub
                        End If
                    End If
                Else

                    ' Cancelled: each filter control is set back from the stored criteria while
                    ' events are still ignored, so none of these assignments starts a search.
                    With クライアントForm
                        ''''''''''''''''''''''''''''''''''''''''''''''''''''
                        .date対象年月日._My日付 = m検索条件_対象年月日
                        .btn食事_朝食._MyIs選択状態 = ("朝食" = m検索条件_食事またはおやつ)
                        .btn食事_昼食._MyIs選択状態 = ("昼食" = m検索条件_食事またはおやつ)
                        .btn食事_夕食._MyIs選択状態 = ("夕食" = m検索条件_食事またはおやつ)
                        .btn食事_amおやつ._MyIs選択状態 = ("amおやつ" = m検索条件_食事またはおやつ)
                        .btn食事_pmおやつ._MyIs選択状態 = ("pmおやつ" = m検索条件_食事またはおやつ)
                        .CheckBox4.Checked = ("" <> m検索条件_未入力のみ表示)
                        .CheckBox1.Checked = ("" <> m検索条件_施設入所区分_通所)
                        .CheckBox2.Checked = ("" <> m検索条件_施設入所区分_ショート)
                        .CheckBox3.Checked = ("" <> m検索条件_施設入所区分_入所)
                        .cmb建物区分.Text = m検索条件_建物区分
                        ''''''''''''''''''''''''''''''''''''''''''''''''''''

                    End With

                    mIsIgnoreEvent = False
                    Exit Sub
                End If

            End If
            ' Reached on every accepted path; ends the suppression raised for the pending-change
            ' question.
            mIsIgnoreEvent = False


            Dim tmp_Is検索条件更新有り As Boolean = False
            ' The flag is set True right away, so the list is rebuilt on every accepted change,
            ' not only on date changes.
            tmp_Is検索条件更新有り = True

            If sender.Equals(.date対象年月日) Then
                ' The date is read from the date control held in mDate対象年月日.
                m検索条件_対象年月日 = mDate対象年月日._My日付
                tmp_Is検索条件更新有り = True
            ElseIf sender.Equals(.cmb建物区分) Then
                ' The building criterion is the selected entry's 内部キー; other senders leave it as
                ' it was.
                m検索条件_建物区分 = CType(.cmb建物区分.SelectedItem, cComboData).内部キー
            End If

            '共有ボタン
            Dim 共通ボタン() As MyButton = {.btn食事_朝食, .btn食事_amおやつ, .btn食事_昼食, .btn食事_pmおやつ, .btn食事_夕食}

            For Each 押下ボタン As MyButton In 共通ボタン
                If sender.Equals(押下ボタン) Then
                    ' The slot name is the part of the button's Name after its last underscore, so
                    ' a button named btn食事_amおやつ gives amおやつ. The other four buttons are
                    ' deselected, leaving one slot selected.
                    m検索条件_食事またはおやつ = Mid(押下ボタン.Name, InStrRev(押下ボタン.Name, "_") + 1)
                    For Each 他ボタン As MyButton In 共通ボタン
                        If sender.Equals(他ボタン) Then
                        Else
                            他ボタン._MyIs選択状態 = False
                        End If
                    Next
                    Exit For
                End If
            Next


            ' The check boxes are re-read on every change, whichever control sent the event.
            m検索条件_未入力のみ表示 = ""
            If .CheckBox4.Checked Then m検索条件_未入力のみ表示 = "未入力"

            m検索条件_施設入所区分_通所 = ""
            m検索条件_施設入所区分_ショート = ""
            m検索条件_施設入所区分_入所 = ""
            If .CheckBox1.Checked Then m検索条件_施設入所区分_通所 = "通所"
            If .CheckBox2.Checked Then m検索条件_施設入所区分_ショート = "ショート"
            If .CheckBox3.Checked Then m検索条件_施設入所区分_入所 = "入所"


            If tmp_Is検索条件更新有り Then
                make利用者リスト()
            End If

            Reload画面上のリスト(True)


            Me.show平均_喫食率_喫飲量()

        End With
    End Sub


    ''' <summary>
    ''' Averages the intake entries of every row in 一覧データリスト except 食止め rows. A field counts only
    ''' where it is non-empty, and VB compares Nothing equal to "", so unset fields are skipped.
    ''' Meal slots show 主食 and 副食 in % and 汁物 and お茶類 in ml. Snack slots reuse the first and third
    ''' labels for おやつ and 飲み物 and hide the rest.
    ''' </summary>
    Private Sub show平均_喫食率_喫飲量()

        Dim 主食合計 As Integer = 0
        Dim 主食データ数 As Integer = 0
        '副食
        Dim 副食合計 As Integer = 0
        Dim 副食データ数 As Integer = 0
        '汁物
        Dim 汁物合計 As Integer = 0
        Dim 汁物データ数 As Integer = 0
        'お茶
        Dim お茶合計 As Integer = 0
        Dim お茶データ数 As Integer = 0
        'おやつ
        Dim おやつ合計 As Integer = 0
        Dim おやつデータ数 As Integer = 0
        '飲み物
        Dim 好み物合計 As Integer = 0
        Dim 好み物データ数 As Integer = 0

        For Each a一覧Table As c一覧表示_データクラス In Me.一覧データリスト
            With a一覧Table
                ' Stopped rows are left out of both the count and the sum.
                If .日常業務_食事摂取_Is食止め = False Then
                    If "" <> .日常業務_食事摂取_主食 Then
                        主食データ数 = 主食データ数 + 1
                        主食合計 = 主食合計 + fc.ToInt(.日常業務_食事摂取_主食, False)
                    End If
                    If "" <> .日常業務_食事摂取_副食 Then
                        副食データ数 = 副食データ数 + 1
                        副食合計 = 副食合計 + fc.ToInt(.日常業務_食事摂取_副食, False)
                    End If

                    If "" <> .日常業務_食事摂取_汁物 Then
                        汁物データ数 = 汁物データ数 + 1
                        汁物合計 = 汁物合計 + fc.ToInt(.日常業務_食事摂取_汁物, False)
                    End If
                    If "" <> .日常業務_食事摂取_お茶類 Then
                        お茶データ数 = お茶データ数 + 1
                        お茶合計 = お茶合計 + fc.ToInt(.日常業務_食事摂取_お茶類, False)
                    End If

                    If "" <> .日常業務_食事摂取_おやつ Then
                        おやつデータ数 = おやつデータ数 + 1
                        おやつ合計 = おやつ合計 + fc.ToInt(.日常業務_食事摂取_おやつ, False)
                    End If
                    If "" <> .日常業務_食事摂取_飲み物 Then
                        好み物データ数 = 好み物データ数 + 1
                        好み物合計 = 好み物合計 + fc.ToInt(.日常業務_食事摂取_飲み物, False)
                    End If
                End If
            End With

        Next

        With クライアントForm
            .lbl主食_喫食率.Text = ""
            .lbl副食_喫食率.Text = ""
            .lbl汁物_喫飲量.Text = ""
            .lblお茶等_喫飲量.Text = ""

            If m検索条件_食事またはおやつ = "朝食" OrElse
                     m検索条件_食事またはおやつ = "昼食" OrElse
                      m検索条件_食事またはおやつ = "夕食" Then
                .lbl主食.Text = "【主食】"
                .lbl副食.Visible = True
                .lbl汁物.Text = "【汁物】"
                .lblお茶等.Visible = True
                .lbl副食_喫食率.Visible = True
                .lblお茶等_喫飲量.Visible = True
                If 0 < 主食データ数 Then
                    ' CInt rounds the quotient to the nearest integer, halves to even; 主食 values
                    ' 100 and 75 give 175 / 2 = 87.5, shown as 88 %.
                    .lbl主食_喫食率.Text = Format(CInt(主食合計 / 主食データ数), "##0") & " %"
                Else
                    ' With no entries the number is blank but the unit stays.
                    .lbl主食_喫食率.Text = "    %"
                End If
                If 0 < 副食データ数 Then
                    .lbl副食_喫食率.Text = Format(CInt(副食合計 / 副食データ数), "##0") & " %"
                Else
                    .lbl副食_喫食率.Text = "    %"
                End If

                If 0 < 汁物データ数 Then
                    .lbl汁物_喫飲量.Text = Format(CInt(汁物合計 / 汁物データ数), "##0") & " ml"
                Else
                    .lbl汁物_喫飲量.Text = "    ml"
                End If
                If 0 < お茶データ数 Then
                    .lblお茶等_喫飲量.Text = Format(CInt(お茶合計 / お茶データ数), "##0") & " ml"
                Else
                    .lblお茶等_喫飲量.Text = "    ml"
                End If

            Else
                ' Any slot other than the three meals, including both おやつ slots, uses the snack
                ' layout.
                .lbl主食.Text = "　　【おやつ】"
                .lbl副食.Visible = False
                .lbl汁物.Text = "　　【飲み物】"
                .lblお茶等.Visible = False
                .lbl副食_喫食率.Visible = False
                .lblお茶等_喫飲量.Visible = False

                If 0 < おやつデータ数 Then
                    .lbl主食_喫食率.Text = Format(CInt(おやつ合計 / おやつデータ数), "##0") & " %"
                Else
                    .lbl主食_喫食率.Text = "    %"
                End If

                If 0 < 好み物データ数 Then
                    .lbl汁物_喫飲量.Text = Format(CInt(好み物合計 / 好み物データ数), "##0") & " ml"
                Else
                    .lbl汁物_喫飲量.Text = "    ml"
                End If
            End If

        End With
    End Sub

    '==============================================================
    '一覧作成の時に設定

    Private Sub クライアントForm_一覧表示ボタンClicking(sender As MyButton, ByRef isCancel As Boolean)
        ' Clicking the view that is already selected is cancelled outright. Otherwise
        ' カテゴリ別共通リスト_Clicking may cancel the switch, and the leaving flag is cleared again only in
        ' that case.
        If sender._MyIs選択状態 Then
            isCancel = True
            Exit Sub
        End If

        Me.Is他の画面へ移ろうとしているとき = True
        カテゴリ別共通リスト_Clicking(isCancel)
        If isCancel Then Me.Is他の画面へ移ろうとしているとき = False
    End Sub
    Private Sub クライアントForm_一覧表示ボタンClick(sender As System.Object, e As System.EventArgs)
        ' Switches pages through Run.DispatchPage with page 1 for the current major and minor
        ' numbers.
        Run.DispatchPage(Run.MajorNo, Run.MinorNo, 1, False)

    End Sub
    '------------------------------------------------------------------------------
    '利用者データリストから　作成

    '------------------------------------------------------------------------------
    Overrides Sub SetData1行分(id As c一覧表示_データクラス)
        ' Returns early when there is no user cache data; for other rows this override sets
        ' nothing, because make利用者リスト fills the row fields.
        If id.利用者キャッシュデータ Is Nothing Then Exit Sub
    End Sub

    ''' <summary>
    ''' Adds this screen's filters to the base test, and any failed filter makes the row fail. The
    ''' date and slot must equal the criteria when those are set. 未入力のみ hides fully entered and
    ''' stopped rows. The service filter applies only when at least one service box is checked, and
    ''' the building filter compares the floor value.
    ''' </summary>
    Overrides Function Is条件_一致(id As c一覧表示_データクラス) As Boolean
        Dim ret As Boolean = MyBase.Is条件_一致(id)

        If ret Then

            With id

                If mAdo.isNullDate(m検索条件_対象年月日) = False Then
                    If m検索条件_対象年月日 <> .日常業務_食事摂取_対象年月日 Then
                        ret = False
                    End If
                End If

                If "" <> m検索条件_食事またはおやつ Then
                    If m検索条件_食事またはおやつ <> .日常業務_食事摂取_食事またはおやつ Then
                        ret = False
                    End If
                End If
                If "" <> m検索条件_未入力のみ表示 Then
                    If .日常業務_食事摂取_Is全て入力済み OrElse
                            .日常業務_食事摂取_Is食止め Then
                        ret = False
                    End If
                End If

                ' With no service box checked, the code jumps past the service test so every
                ' service passes. With 通所 and 入所 checked, a row whose 利用サービス is ショート matches
                ' neither and fails.
                If ("" <> m検索条件_施設入所区分_通所) OrElse
                     ("" <> m検索条件_施設入所区分_ショート) OrElse
                     ("" <> m検索条件_施設入所区分_入所) Then
                    'OK
                Else
                    GoTo l_設定あり
                End If

                Dim tmp_Is一致 As Boolean = False
                If "" <> m検索条件_施設入所区分_通所 AndAlso m検索条件_施設入所区分_通所 = .食事管理情報_利用サービス Then
                    tmp_Is一致 = True
                    GoTo l_設定あり
                End If
                If "" <> m検索条件_施設入所区分_ショート AndAlso m検索条件_施設入所区分_ショート = .食事管理情報_利用サービス Then
                    tmp_Is一致 = True
                    GoTo l_設定あり
                End If
                If "" <> m検索条件_施設入所区分_入所 AndAlso m検索条件_施設入所区分_入所 = .食事管理情報_利用サービス Then
                    tmp_Is一致 = True
                    GoTo l_設定あり
                End If
                'tmp_Is一致によって　Is一致をセットする
                ret = False
l_設定あり:

                ' An empty building criterion, Nothing included, turns this filter off.
                If "" <> m検索条件_建物区分 Then
                    If m検索条件_建物区分 <> .食事管理情報_建物区分 Then
                        ret = False
                        GoTo l_設定あり_建物区分
                    End If
                End If
l_設定あり_建物区分:


            End With


        End If

        Return ret
    End Function

    ''' <summary>
    ''' Builds the text items of one row. After the name it shows either a stop banner or the food
    ''' type, staple, amount, side dish, tools and notes. Each item's x position adds to the
    ''' previous one.
    ''' </summary>
    Private Sub 行データ作成_一覧設定(ByRef cd As c一覧ComboData, id As c一覧表示_データクラス)
        Dim x位置 As Integer

        Dim defColor As Color = Color.Black
        ' Stopped rows are dark red; other rows are green when the food type contains neither 普通食
        ' nor 流動食 and is not exactly その他, and black otherwise.
        If id.日常業務_食事摂取_Is食止め Then defColor = Color.FromArgb(&HC0, 0, 0)

        Dim tmpDis_Text As String = id.食事管理情報_登録状況一覧用_データ.食種区分
        Dim tmpColor As Color


        '普通食()以外は　緑色
        If id.日常業務_食事摂取_Is食止め = False Then
            If 0 = InStr(tmpDis_Text, "普通食") AndAlso
            0 = InStr(tmpDis_Text, "流動食") AndAlso
            tmpDis_Text <> "その他" Then
                defColor = Color.Green
            End If
        End If
        tmpColor = defColor

        x位置 = 2
        Create表示項目(cd, id.Dis利用者名, x位置, tmpColor, False, False, 9)

        If id.日常業務_食事摂取_Is食止め OrElse id.日常業務_食事摂取_Is食事箋または連絡票の退所による食止め Then
            tmpColor = xConst.外出外泊_外泊中_文字色

            '食事箋の理由は　必ず施設名が書かれる

            Dim tmpWork理由 As String
            ' The reason gets 中 appended and is cut to three characters: an empty reason gives 中,
            ' a two-character reason gains 中, and a longer one is cut. A discharge stop always
            ' reads 退所.
            Dim tmp理由 As String = Mid(id.日常業務_食事摂取_食止め_理由 & "中", 1, 3)
            If id.日常業務_食事摂取_Is食事箋または連絡票の退所による食止め Then tmp理由 = "退所"
            tmpWork理由 = "-------- 中止（" & tmp理由 & "）-"

            ' Residents recorded as away get the 外泊中 form of the banner instead.
            If id.食事管理情報_Is施設に在所していない Then
                tmpWork理由 = "[外泊中]：中止（" & tmp理由 & "）"
            End If
            tmpDis_Text = "<-------------------------------" & tmpWork理由 & "--------------------------------------->"
            ' The banner starts at 2 + 330 = 332.
            x位置 = 330 + x位置
            Create表示項目(cd, tmpDis_Text, x位置, tmpColor, False, False, 9)
        Else
            ' The food type goes through Mid_指定文字直前まで with （, has two prefixes removed by
            ' binary-compare Replace, and is limited to six characters. その他 is then replaced by
            ' the first four characters of its note, in green when 療養食加算対象 is set.
            tmpDis_Text = Mid(Replace(Replace(fc.s文字関係.Mid_指定文字直前まで(id.食事管理情報_登録状況一覧用_データ.食種区分, "（"), "特別な場合の", "", 1, -1, vbBinaryCompare), "経管用濃厚", "", 1, -1, vbBinaryCompare), 1, 6)
            tmpColor = defColor
            If tmpDis_Text = "その他" Then
                tmpDis_Text = Mid(id.食事管理情報_登録状況一覧用_データ.食種区分_その他_備考, 1, 4)
                If id.食事管理情報_登録状況一覧用_データ.食種区分_その他_療養食加算対象 Then
                    tmpColor = Color.Green
                End If
            End If

            ' In 居住 mode only 不在 is shown, at 2 + 302 = 304, and only for absent residents; the
            ' food columns are not drawn.
            If fc.Is居住モード Then
                Dim 入居期間 As cデータ_利用者_スケジュール情報.cスケジュール情報 = mスケジュール情報.Find利用者(id.利用者キャッシュデータ.PK_Key, m検索条件_対象年月日, False, False)

                If id.表示用_利用者_入居者不在 Then
                    x位置 = 302 + x位置
                    Create表示項目(cd, "不在",
                                 x位置, xConst.外出外泊_外泊中_文字色, False, False, 9)
                End If
            Else
                ' Positions accumulate: food type at 336, staple at 390, amount at 528, side dish
                ' at 569, tools at 624 and notes at 714.
                x位置 = 334 + x位置
                Create表示項目(cd, tmpDis_Text, x位置, tmpColor, False, False, 9)
                tmpDis_Text = edit漢字3文字(id.食事管理情報_登録状況一覧用_データ.主食区分)
                ' A value of 他 is replaced by its free-text note, padded the same way.
                If "他" = id.食事管理情報_登録状況一覧用_データ.主食区分 Then
                    tmpDis_Text = edit漢字3文字(id.食事管理情報_登録状況一覧用_データ.主食区分_他_備考)
                End If
                tmpDis_Text = tmpDis_Text & "："
                ' The bread-time staple follows the colon, cut to six characters, and its note is
                ' used instead when the value is 他.
                If "他" = id.食事管理情報_登録状況一覧用_データ.主食区分_パン食時 Then
                    tmpDis_Text = tmpDis_Text & Mid(id.食事管理情報_登録状況一覧用_データ.主食区分_パン食時_他_備考, 1, 6)
                Else
                    tmpDis_Text = tmpDis_Text & Mid(id.食事管理情報_登録状況一覧用_データ.主食区分_パン食時, 1, 6)
                End If
                x位置 = 54 + x位置
                Create表示項目(cd, tmpDis_Text, x位置, defColor, False, False, 9)

                x位置 = 138 + x位置
                Create表示項目(cd, id.食事管理情報_登録状況一覧用_データ.主食区分_主食量, x位置, defColor, False, False, 9)

                tmpDis_Text = edit漢字3文字(id.食事管理情報_登録状況一覧用_データ.副食形態)
                If "他" = id.食事管理情報_登録状況一覧用_データ.副食形態 Then
                    tmpDis_Text = edit漢字3文字(id.食事管理情報_登録状況一覧用_データ.副食形態_他_備考)
                End If
                x位置 = 41 + x位置
                Create表示項目(cd, tmpDis_Text, x位置, defColor, False, False, 9)

                x位置 = 55 + x位置
                Create表示項目(cd, Mid(id.食事管理情報_登録状況一覧用_データ.使用道具, 1, 7), x位置, defColor, False, False, 9)

                x位置 = 90 + x位置
                ' Notes for away residents get a 外泊中 prefix and are cut with Mid_半角文字数指定 and 24;
                ' other notes are cut to 17 characters.
                If id.食事管理情報_Is施設に在所していない Then
                    Create表示項目(cd, "[外泊中]：" & fc.s文字関係.Mid_半角文字数指定(id.日常業務_食事摂取_備考, 24, True),
                                x位置, xConst.外出外泊_外泊中_文字色, False, False, 9)
                Else
                    Create表示項目(cd, Mid(id.日常業務_食事摂取_備考, 1, 17), x位置, defColor, False, False, 9)
                End If
            End If


        End If


    End Sub
    ''' <summary>
    ''' Cuts the text to three characters and pads it according to the LenB result. A result of 0
    ''' becomes three full-width spaces, and results 1 to 5 each get their own mix of full-width and
    ''' half-width spaces around or after the text. Any other result is returned cut but unpadded.
    ''' </summary>
    Private Function edit漢字3文字(ByVal i文字列 As String) As String
        i文字列 = Mid(i文字列, 1, 3)
        If 0 = fc.s文字関係.LenB(i文字列) Then
            i文字列 = "　　　"
        ElseIf 1 = fc.s文字関係.LenB(i文字列) Then
            i文字列 = "　" & i文字列 & " 　"
        ElseIf 2 = fc.s文字関係.LenB(i文字列) Then
            i文字列 = "　" & i文字列 & "　"
        ElseIf 3 = fc.s文字関係.LenB(i文字列) Then
            i文字列 = " " & i文字列 & "  "
        ElseIf 4 = fc.s文字関係.LenB(i文字列) Then
            i文字列 = " " & i文字列 & " "
        ElseIf 5 = fc.s文字関係.LenB(i文字列) Then
            i文字列 = i文字列 & " "
        End If
        Return i文字列
    End Function
    ''' <summary>
    ''' Starts from a blank entry. Only rows with user cache data get the user's PK_Key as the key,
    ''' an empty text-item list and the items built by 行データ作成_一覧設定.
    ''' </summary>
    Overrides Sub Display1行分(ByRef cd As c一覧ComboData, id As c一覧表示_データクラス)
        cd = New c一覧ComboData(False, "", "  ", " ")
        If id.利用者キャッシュデータ Is Nothing Then
        Else

            With id
                cd = New c一覧ComboData(False, "", "  ", .利用者キャッシュデータ.PK_Key)
                cd.表示テキスト情報 = New List(Of cComboData.ComboTextItem)

                行データ作成_一覧設定(cd, id)

            End With

        End If
    End Sub


    ''' <summary>
    ''' Schedule data shared by make利用者リスト and 行データ作成_一覧設定, reloaded for the search month on each
    ''' rebuild.
    ''' </summary>
    Private mスケジュール情報 As cデータ_利用者_スケジュール情報



    ''' <summary>
    ''' One inner list per resident holding that resident's 食事管理情報 records; the first element's
    ''' FK_利用者 identifies the group and supplies the service and floor.
    ''' </summary>
    Dim m全利用者分_食事管理情報データリスト As List(Of List(Of cデータ_食事管理情報))
    ''' <summary>
    ''' All records for the search date; the cell and bulk handlers edit them in place and
    ''' updateProc writes them back.
    ''' </summary>
    Dim m全利用者分_食事摂取データリスト As List(Of cデータ_食事摂取)


    ''' <summary>
    ''' Rebuilds the rows for the current criteria in three steps under a wait cursor. It groups
    ''' 食事管理情報 by resident, loads the date's records, then creates one row per resident whose plan
    ''' covers the selected slot. Saving is disabled first because the reloaded records start with
    ''' no changes.
    ''' </summary>
    Private Sub make利用者リスト()

        クライアントForm.btn保存.Enabled = False

        ' The visible list is emptied first so stale rows are not shown while loading.
        If 表示データリスト IsNot Nothing Then
            表示データリスト.Clear()
            If クライアントForm.My一覧SelectListコントロール付き1.My一覧SelectList1.Items IsNot Nothing Then
                クライアントForm.My一覧SelectListコントロール付き1.My一覧SelectList1.Items.Clear()
            End If
            クライアントForm.My一覧SelectListコントロール付き1.Refresh()
        End If
        Dim lst全職員情報() As c一覧表示_データクラス

        Dim 月初 As Date

        Using (New cWaitカーソル(Run.メインフレームForm, True))

            月初 = fc.d日付関係.月初(m検索条件_対象年月日)

            ' Loads the whole month containing the search date into mスケジュール情報; the lookups below
            ' depend on it.
            mスケジュール情報.Make月間データ_スケジュールリスト("", 月初, fc.d日付関係.月末(月初))


            '1. 全期間分の 食事管理情報 を取得し、利用者別に整理する
            m全利用者分_食事管理情報データリスト = New List(Of List(Of cデータ_食事管理情報))
            ' In 居住 mode each schedule entry for the date becomes one synthetic 食事管理情報. Each has
            ' ID 1, a fixed wide period from 朝食 to 夕食 and the schedule's floor.
            If fc.Is居住モード Then
                For Each aスケジュール As cデータ_利用者_スケジュール情報.cスケジュール情報 In mスケジュール情報.Getスケジュール情報リスト(m検索条件_対象年月日, True, True)

                    Dim a利用者 As cCashRiyosya = mCashManager.Get利用者情報(aスケジュール.FK_利用者)
                    Dim a食事管理情報 As New cデータ_食事管理情報
                    With a食事管理情報
                        .FK_利用者 = a利用者.PK_Key
                        .利用者名 = a利用者.simei
                        .食事管理ID = "1"
                        .期間_開始_年月日 = CDate("2000/1/1")
                        .期間_開始_食事 = "朝食"
                        .期間_終了_年月日 = CDate("2099/12/31")
                        .期間_終了_食事 = "夕食"
                        .日常業務_フロア情報 = aスケジュール.フロア情報
                    End With
                    Dim listW As New List(Of cデータ_食事管理情報)

                    listW.Add(a食事管理情報)
                    m全利用者分_食事管理情報データリスト.Add(listW)

                Next
            Else
                ' Otherwise every 食事管理情報 record is read, since the condition is empty. A record is
                ' kept only when the resident has a schedule entry at the start of the search date
                ' or, failing that, at its end.
                Dim 検索条件 As String = ""    '指定利用者情報のみ取得

                For Each adoServer As cAdo In New SelectAll("Z_健康管理_食事管理情報", 検索条件, "", Nothing)
                    Dim sch As cデータ_利用者_スケジュール情報.cスケジュール情報

                    sch = mスケジュール情報.Find利用者(adoServer.GetString("[FK_利用者]"), CDate(fc.d日付関係.西暦YMD(m検索条件_対象年月日) & " 00:00"), False, True)
                    If sch Is Nothing Then
                        sch = mスケジュール情報.Find利用者(adoServer.GetString("[FK_利用者]"), CDate(fc.d日付関係.西暦YMD(m検索条件_対象年月日) & " 23:59"), False, True)
                    End If

                    If sch Is Nothing Then
                        Continue For
                    End If

                    Dim a食事管理情報 As New cデータ_食事管理情報
                    adoServer.Load_1レコード(a食事管理情報, cデータ_食事管理情報.MyPublicFieldList)
                    a食事管理情報.作成日時 = adoServer.GetDate("レコード作成情報")
                    a食事管理情報.Is日常業務_利用サービス_通所 = sch.Is通所
                    a食事管理情報.Is日常業務_利用サービス_短期 = sch.Is短期
                    a食事管理情報.Is日常業務_利用サービス_入所 = sch.Is入所
                    a食事管理情報.日常業務_フロア情報 = sch.フロア情報
                    ' An away schedule marks the record, which later sets 食事管理情報_Is施設に在所していない on
                    ' the row.
                    If sch.Is外泊 Then
                        a食事管理情報.外出外泊情報からの状態 = "外泊中"
                    End If

                    ' Records are grouped by FK_利用者 through a linear search over each group's
                    ' first element; a resident seen for the first time starts a new group.
                    Dim Is有 As Boolean = False
                    For Each list As List(Of cデータ_食事管理情報) In m全利用者分_食事管理情報データリスト
                        If 0 < list.Count Then
                            If list(0).FK_利用者 = a食事管理情報.FK_利用者 Then
                                list.Add(a食事管理情報)
                                Is有 = True
                                Exit For
                            End If
                        End If
                    Next
                    If Is有 = False Then
                        Dim listW As New List(Of cデータ_食事管理情報)
                        listW.Add(a食事管理情報)
                        m全利用者分_食事管理情報データリスト.Add(listW)
                    End If
                Next

            End If

            '2. 食事摂取 を読み込む


            Dim kaishi_Date1 As Date = m検索条件_対象年月日
            ' Start and end are the same day, so the day loop below runs once.
            Dim shuryo_Date2 As Date = kaishi_Date1

            m全利用者分_食事摂取データリスト = New List(Of cデータ_食事摂取)
            Dim i日付 As Date


            ' Reads only the records whose 対象年月日 equals the search date, keeping each one's 更新キー
            ' for matching and updating.
            For Each adoServer As cAdo In New SelectAll("T_日常業務_食事摂取記録",
                    String.Format("[対象年月日] = '{0}'", fc.d日付関係.西暦YMD(kaishi_Date1)), "", Nothing)

                Dim 食事摂取 As New cデータ_食事摂取
                adoServer.Load_1レコード(食事摂取, cデータ_食事摂取.MyPublicFieldList)
                食事摂取.更新キー = adoServer.GetString("[更新キー]")

                m全利用者分_食事摂取データリスト.Add(食事摂取)
            Next

            ' Freshly read records start unchanged, so updateProc writes only what this screen
            ' edits.
            cデータ_食事摂取.Reset更新あり(m全利用者分_食事摂取データリスト)


            '3. 一覧表示データ設定

            Dim wkList As New List(Of c一覧表示_データクラス)

            ' Converts the date to its day number and back through the year-month number; with
            ' equal bounds, such as day 15 to 15, the loop makes one pass.
            For i日付_Int As Integer = fc.d日付関係.日付D_Int(kaishi_Date1) To fc.d日付関係.日付D_Int(shuryo_Date2)
                i日付 = fc.d日付関係.西暦YM_Int2Date日指定(fc.d日付関係.西暦YM_Int(kaishi_Date1), i日付_Int)

                For Each a食事管理情報_List As List(Of cデータ_食事管理情報) In m全利用者分_食事管理情報データリスト

                    Dim a一覧table As New c一覧表示_データクラス
                    With a一覧table
                        Dim a食事管理情報 As cデータ_食事管理情報 = Nothing

                        ' The slot picks which part of the day's plan is used: 朝食 uses 朝, 昼食 and
                        ' amおやつ use 昼, and 夕食 and pmおやつ use 夕. A resident with no plan covering
                        ' that part gets no row.
                        If "朝食" = m検索条件_食事またはおやつ Then
                            a食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(a食事管理情報_List,
                                          i日付, "朝")
                            If a食事管理情報 Is Nothing Then Continue For
                            .食事管理情報_区分_朝 = a食事管理情報.区分
                        End If
                        If "昼食" = m検索条件_食事またはおやつ OrElse
                            "amおやつ" = m検索条件_食事またはおやつ Then
                            a食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(a食事管理情報_List,
                                          i日付, "昼")
                            If a食事管理情報 Is Nothing Then Continue For
                            .食事管理情報_区分_昼 = a食事管理情報.区分
                        End If
                        If "夕食" = m検索条件_食事またはおやつ OrElse
                            "pmおやつ" = m検索条件_食事またはおやつ Then
                            a食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(a食事管理情報_List,
                                          i日付, "夕")
                            If a食事管理情報 Is Nothing Then Continue For
                            .食事管理情報_区分_夕 = a食事管理情報.区分
                        End If

                        ' Also catches a slot value outside the five known names, for which no
                        ' lookup ran.
                        If a食事管理情報 Is Nothing Then
                            Continue For
                        End If


                        If "" <> a食事管理情報.外出外泊情報からの状態 Then
                            .食事管理情報_Is施設に在所していない = True
                        End If
                        .食事管理情報_建物区分 = ""

                        .日常業務_食事摂取_対象年月日 = i日付
                        .日常業務_食事摂取_食事またはおやつ = m検索条件_食事またはおやつ

                        ' A 中止 plan marks the row stopped, except that the reason 退所 sets the
                        ' separate discharge flag instead; both keep the reason text.
                        If "中止" = a食事管理情報.区分 Then
                            If "退所" <> a食事管理情報.区分_理由 Then
                                .日常業務_食事摂取_Is食止め = True
                            Else
                                .日常業務_食事摂取_Is食事箋または連絡票の退所による食止め = True
                            End If
                            .日常業務_食事摂取_食止め_理由 = a食事管理情報.区分_理由
                        End If
                        .日常業務_食事摂取_備考 = a食事管理情報.備考

                        ''    条件を満たした食事摂取を抽出する
                        Dim work食事摂取 As cデータ_食事摂取 = cデータ_食事摂取.Find利用者(Me.m全利用者分_食事摂取データリスト, a食事管理情報.FK_利用者,
                                                           kaishi_Date1, m検索条件_食事またはおやつ)
                        ' Without a stored record the row keeps unset intake fields and no 更新キー,
                        ' so the first edit on it adds a new record.
                        If work食事摂取 IsNot Nothing Then


                            If "朝食" = m検索条件_食事またはおやつ OrElse "昼食" = m検索条件_食事またはおやつ OrElse "夕食" = m検索条件_食事またはおやつ _
                                OrElse "amおやつ" = m検索条件_食事またはおやつ OrElse "pmおやつ" = m検索条件_食事またはおやつ Then

                                .日常業務_食事摂取_更新キー = work食事摂取.更新キー
                                .日常業務_食事摂取_対象年月日 = i日付
                                '登録情報.日常業務_食事摂取_食事摂取区分 の選択状態を　日常業務_食事摂取_食事摂取区分　へ移す
                                .日常業務_食事摂取_食事またはおやつ = work食事摂取.食事摂取_区分
                                .日常業務_食事摂取_主食 = work食事摂取.食事_主食
                                .日常業務_食事摂取_副食 = work食事摂取.食事_副食
                                .日常業務_食事摂取_汁物 = work食事摂取.食事_汁物
                                .日常業務_食事摂取_お茶類 = work食事摂取.食事_お茶類
                                .日常業務_食事摂取_おやつ = work食事摂取.おやつ_おやつ
                                .日常業務_食事摂取_飲み物 = work食事摂取.おやつ_飲み物
                                .日常業務_食事摂取_メモ = work食事摂取.メモ

                                ' Meal slots count as fully entered only when all four meal fields
                                ' are non-empty, and snack slots when both snack fields are; the
                                ' 未入力のみ filter relies on this.
                                If 0 = InStr(m検索条件_食事またはおやつ, "おやつ") Then
                                    .日常業務_食事摂取_Is全て入力済み = (("" <> .日常業務_食事摂取_主食) AndAlso ("" <> .日常業務_食事摂取_副食) AndAlso ("" <> .日常業務_食事摂取_汁物) AndAlso ("" <> .日常業務_食事摂取_お茶類))
                                Else
                                    .日常業務_食事摂取_Is全て入力済み = (("" <> .日常業務_食事摂取_おやつ) AndAlso ("" <> .日常業務_食事摂取_飲み物))
                                End If
                            End If

                        End If

                        ' The service category comes from the group's first record: 通所 is checked
                        ' before 短期, which gives ショート, and 入所 is the fallback.
                        .食事管理情報_施設入所区分 = "入所"

                        If a食事管理情報_List(0).Is日常業務_利用サービス_通所 Then
                            .食事管理情報_施設入所区分 = "通所"
                        ElseIf a食事管理情報_List(0).Is日常業務_利用サービス_短期 Then
                            .食事管理情報_施設入所区分 = "ショート"
                        End If
                        a食事管理情報.利用サービス = .食事管理情報_施設入所区分

                        ' The floor also comes from the group's first record and is what the
                        ' building filter compares.
                        .食事管理情報_建物区分 = a食事管理情報_List(0).日常業務_フロア情報

                        Dim a利用者 As cCashRiyosya = mCashManager.Get利用者情報(a食事管理情報.FK_利用者)

                        .Dis利用者名 = a利用者.simei
                        .利用者キャッシュデータ = a利用者
                        .食事管理情報_対象年月日 = .日常業務_食事摂取_対象年月日 ':一覧の優先ソート用
                        .食事管理情報_登録状況一覧用_データ = a食事管理情報
                        .内部キー_FK_利用者 = a食事管理情報.FK_利用者
                        .食事管理情報_利用サービス = a食事管理情報.利用サービス

                        ' In 居住 mode the day's schedule entry sets the 入居中 flag when a room name
                        ' is present and the 不在 flag when the resident is away.
                        If fc.Is居住モード Then
                            Dim 仮_利用者 As cデータ_利用者_スケジュール情報.cスケジュール情報 = mスケジュール情報.Find利用者(a利用者.PK_Key, .食事管理情報_対象年月日, False, True)

                            If "" <> 仮_利用者.部屋名称 Then .表示用_利用者_入居中 = True
                            If 仮_利用者.Is外泊 Then .表示用_利用者_入居者不在 = True
                        End If

                    End With

                    wkList.Add(a一覧table)
                Next
            Next
            ' Rows are sorted by name kana and copied into the array passed to Make初期データリスト; with
            ' no rows, ReDim to -1 gives an empty array.
            wkList.Sort(New cソート_一覧利用者データ_あかさたな順)
            ReDim lst全職員情報(wkList.Count - 1)
            For ix As Integer = 0 To wkList.Count - 1
                lst全職員情報(ix) = wkList(ix)
            Next


            Me.Make初期データリスト(lst全職員情報)

        End Using
    End Sub

    ''' <summary>
    ''' Orders rows by the kana of the resident's name using VB string comparison; Nothing sorts
    ''' before any row, and equal kana compare as 0.
    ''' </summary>
    Private Class cソート_一覧利用者データ_あかさたな順
        Implements System.Collections.Generic.IComparer(Of c一覧表示_データクラス)


        Public Function Compare(x As c一覧表示_データクラス, y As c一覧表示_データクラス) As Integer Implements System.Collections.Generic.IComparer(Of c一覧表示_データクラス).Compare
            If x Is Nothing _
               AndAlso y Is Nothing Then
                Return 0
            ElseIf x Is Nothing _
                AndAlso y IsNot Nothing Then
                Return -1
            ElseIf x IsNot Nothing _
                AndAlso y Is Nothing Then
                Return 1
            End If

            If x.利用者キャッシュデータ.simeiKana < y.利用者キャッシュデータ.simeiKana Then
                Return -1
            ElseIf x.利用者キャッシュデータ.simeiKana > y.利用者キャッシュデータ.simeiKana Then
                Return 1
            Else
                Return 0
            End If


        End Function
    End Class

    ''' <summary>
    ''' The constructor sets the mode to 一覧設定.
    ''' </summary>
    Private Enum en画面モード
        一覧設定
        利用者別設定
    End Enum


    ''' <summary>
    ''' Tells the base class that this screen shows no shared category list.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function
End Class
