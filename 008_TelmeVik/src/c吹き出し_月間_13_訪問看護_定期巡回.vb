''' <summary>
''' Runs the popup editor for one regular-visit nursing schedule entry. It hands this form's
''' controls to a shared base editor, copies control values into the insurance record, and turns
''' rule breaks into an error status that disables OK. The constructor builds mData and attaches
''' every change handler. クライアントForm_Myプログラム開始 then calls 初期表示処理, which loads the record and clears
''' the re-entry guard mIsScreen2Dataの処理中. After that, each control change goes through
''' クライアントForm_Value_Changed or the radio handler into InvokeScreen2Data. Choosing an office reloads
''' month-level add-on defaults, and OK passes the record, the month record and the schedule lists
''' on for propagation.
''' </summary>
Public Class c吹き出し_月間_13_訪問看護_定期巡回


    Inherits TelmeVik.c吹き出し_画面_共通

    ''' <summary>
    ''' The constructor creates this form, keeps the previously active form in Run.SaveクライアントForm,
    ''' and makes this one Run.クライアントForm; クライアントForm_Nothing clears only this field.
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_13_訪問看護_定期巡回

    ''' <summary>
    ''' Shared data holder built in the constructor. Its スケジュールデータ is replaced on every
    ''' Createサービス種類別スケジュール call, which is why the methods below cast it again each time instead of
    ''' keeping a copy.
    ''' </summary>
    Public mData As c吹き出し_データ_共通


    ''' <summary>
    ''' Care-level text per day of the month, indexed 1 to 31; index 0 is never filled.
    ''' Createサービス種類別スケジュール reads the entry for the service start day.
    ''' </summary>
    Private m要介護度リスト(31) As String
    ''' <summary>
    ''' Selected-day flags indexed 1 to 31, sized by the constructor's ReDim. Calendar clicks and
    ''' s_renewカレンダー選択日 copy the calendar's selection into it, and 初期表示_共通 receives it.
    ''' </summary>
    Private m提供票日付リスト() As Boolean

    Private mIs新規吹き出し As Boolean

    Private m減算行のとき親の本体行_スケジュール As c月間DB_データ
    Private mIsサービス種別のロック As Boolean


#Region "減算行クリック時の、項目のデフォルト値"
    ''' <summary>
    ''' These fields form a snapshot of the add-on controls and the record's month-level office
    ''' keys. s_save減算行クリックのための吹き出し加算情報 takes it after initial display and after an office is
    ''' chosen. s_show減算行クリック後の加算情報 restores it whenever a change happens while CheckBox2 is ticked.
    ''' </summary>
    Private m減算行クリック時のデフォルト値_初回加算 As Boolean
    Private m減算行クリック時のデフォルト値_緊急時加算 As Boolean
    Private m減算行クリック時のデフォルト値_緊急時加算_FK事業所 As String
    Private m減算行クリック時のデフォルト値_特別管理加算 As Boolean
    Private m減算行クリック時のデフォルト値_特別管理加算_FK事業所 As String
    Private m減算行クリック時のデフォルト値_特別管理加算Ⅰ As Boolean
    Private m減算行クリック時のデフォルト値_特別管理加算Ⅱ As Boolean
    Private m減算行クリック時のデフォルト値_退院時共同指導加算 As Boolean
    Private m減算行クリック時のデフォルト値_退院時共同指導加算1 As Boolean
    Private m減算行クリック時のデフォルト値_退院時共同指導加算_FK事業所1 As String
    Private m減算行クリック時のデフォルト値_退院時共同指導加算_指導日1 As Date
    Private m減算行クリック時のデフォルト値_退院時共同指導加算2 As Boolean
    Private m減算行クリック時のデフォルト値_退院時共同指導加算_FK事業所2 As String
    Private m減算行クリック時のデフォルト値_退院時共同指導加算_指導日2 As Date
    Private m減算行クリック時のデフォルト値_介護連携強化加算 As Boolean
    Private m減算行クリック時のデフォルト値_介護連携強化加算_出席日 As Date
    Private m減算行クリック時のデフォルト値_ターミナルケア加算 As Boolean
    Private m減算行クリック時のデフォルト値_ターミナルケア加算_死亡日 As Date
    Private m減算行クリック時のデフォルト値_サービス提供体制加算 As Boolean
    Private m減算行クリック時のデフォルト値_中山間事業所加算 As Boolean
    Private m減算行クリック時のデフォルト値_中山間利用者加算 As Boolean
#End Region

    ''' <summary>
    ''' Builds the form and data holder for one schedule record. i提供票_日付リスト may be Nothing. When it
    ''' is given, indexes 1 to 31 are read, so it needs at least 32 elements, and the calendar is
    ''' disabled so that the days come only from that list.
    ''' </summary>
    Public Sub New(ByVal i介護保険_スケジュール情報 As c介護保険_13訪問看護_定期巡回, ByVal i請求_利用者情報 As c請求_利用者情報, ByVal i提供票_日付リスト As Boolean())

        ' The office list filter is set to this record's service type before the list is refreshed
        ' anywhere.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = i介護保険_スケジュール情報._intサービス種類

        クライアントForm = New f吹き出し_13_訪問看護_定期巡回
        Run.SaveクライアントForm = Run.クライアントForm

        Run.クライアントForm = クライアントForm

        ' Handlers are attached before any data is loaded. Because mIsScreen2Dataの処理中 starts as
        ' True, events raised while the form is being filled do not reach InvokeScreen2Data until
        ' 初期表示処理 clears the guard.
        AddHandler_Sub()

        Dim itemAry As List(Of cItemData) = MyBase.CreateControlList

        ' The monthly schedule object is built from the record's update key, the user's
        ' public-expense list and the record itself.
        Dim sc = New c月間スケジュール13_訪問看護_定期巡回(True, i介護保険_スケジュール情報.db更新キー, i請求_利用者情報.公費リスト, i介護保険_スケジュール情報)
        ' mData keeps the user's month record and the weekly and monthly schedule lists.
        ' s_do吹き出しClose後のスケジュール情報を反映 later hands these same objects on.
        mData = New c吹き出し_データ_共通(itemAry, i請求_利用者情報, sc, Nothing)
        mData.介護保険情報_スケジュールデータ = i介護保険_スケジュール情報
        mData.請求_月単位情報 = i請求_利用者情報._p予定または実績_月単位情報DBデータ
        mData._週間スケジュール_リスト = i請求_利用者情報.DB週間プラン_リスト
        mData._月間スケジュール_リスト = i請求_利用者情報._p予定または実績_月間DBデータ_リスト

        m元のサービス種別 = i介護保険_スケジュール情報._t訪問看護_サービス種別

        クライアントForm.dateカレンダー._Myデフォルト年月 = d日付関係.月初(Me.請求_利用者情報.請求年月_月初)

        '提供票の日付選択日を使う
        ReDim m提供票日付リスト(31)
        ' With a supplied day list, the calendar is locked and the flags for days 1 to 31 are
        ' copied. Without one, every flag keeps the False value the ReDim gave it.
        If Not i提供票_日付リスト Is Nothing Then
            Me.クライアントForm.dateカレンダー.Enabled = False
            For i As Integer = 1 To 31
                m提供票日付リスト(i) = i提供票_日付リスト(i)
            Next
        End If

        '要介護度
        For i As Integer = 1 To 31
            ' Copies the care level for days 1 to 31 from the insurance card, so the card's list
            ' must have at least 32 entries.
            m要介護度リスト(i) = i請求_利用者情報.保険証情報.要介護リスト(i)
        Next
    End Sub

#Region "オーバーライドする画面上の部品（オーバーライドの場合、かならずヘッダーに記述）"

    ''' <summary>
    ''' Each property in this region gives the base editor the matching control on this form.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_base背景 As System.Windows.Forms.PictureBox
        Get
            Return Me.クライアントForm.base背景
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_picタイトル As System.Windows.Forms.PictureBox
        Get
            Return Me.クライアントForm.picタイトル
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lblサービス種類タイトル As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lblサービス種類タイトル
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_dateカレンダー As MyCalendar
        Get
            Return Me.クライアントForm.dateカレンダー
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_text開始時間 As MyTime
        Get
            Return Me.クライアントForm.time開始時間
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_text終了時間 As MyTime
        Get
            Return Me.クライアントForm.time終了時間
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_lbl時間間隔 As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lblDuration
        End Get
    End Property

    ''' <summary>
    ''' This form has no start-date or end-date panel, so base code that reads 画面_lbl開始日 or
    ''' 画面_lbl終了日 receives Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_lbl開始日 As My3Dパネル

        Get
            Return Nothing

        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl終了日 As My3Dパネル
        Get
            Return Nothing
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_lblMsg As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lblMsg
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl単位数 As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lbl単位数
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl事業所名称 As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lbl事業所名称
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_OK_ボタン As System.Windows.Forms.Button
        Get
            Return Me.クライアントForm.btnOK
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_Cancel_ボタン As System.Windows.Forms.Button
        Get
            Return Me.クライアントForm.btnCancel
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_削除_ボタン As System.Windows.Forms.Button
        Get
            Return Me.クライアントForm.btn削除
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ツールチップ As System.Windows.Forms.ToolTip
        Get
            Return Me.クライアントForm.ToolTip1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_給付単位_１ヶ月 As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.radio給付単位_１ヶ月
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_給付単位_日割り As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.radio給付単位_日割り
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_cmb日割_開始日() As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmb日割_開始日
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_cmb日割_終了日() As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmb日割_終了日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl日割_期間 As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lbl日割り期間
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算 As System.Windows.Forms.CheckBox
        Get
            Return Me.クライアントForm.chkサービス提供体制強化加算
        End Get
    End Property

    ''' <summary>
    ''' The base editor's service-area panel maps to Panel2. The two mountain-area checkboxes map to
    ''' CheckBox1 and CheckBox4.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_事業所提供地域 As System.Windows.Forms.Panel
        Get
            Return Me.クライアントForm.Panel2
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_中山間地域事業所 As System.Windows.Forms.CheckBox
        Get
            Return Me.クライアントForm.CheckBox1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_中山間地域利用者 As System.Windows.Forms.CheckBox
        Get
            Return Me.クライアントForm.CheckBox4
        End Get
    End Property
#End Region


    ''' <summary>
    ''' Reads the weekday text from the record held by the current monthly schedule object, so the
    ''' result follows the latest Createサービス種類別スケジュール call.
    ''' </summary>
    Public Overrides ReadOnly Property 週間データ用_曜日 As String
        Get
            Dim sc = DirectCast(Me.mData.スケジュールデータ, c月間スケジュール13_訪問看護_定期巡回)
            Return sc.介護保険情報_13訪問看護_定期巡回.db曜日

        End Get
    End Property

    ''' <summary>
    ''' Writes the start and end times into the shared insurance record and sets its care level from
    ''' the start day. It then replaces mData.スケジュールデータ with a new monthly schedule built from that
    ''' record and returns it. Example: a service starting on the 15th reads m要介護度リスト(15).
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As c請求_基本

        '請求月単位情報はここで作らなくても、フォームクローズでできるか？
        Dim ss = DirectCast((mData.介護保険情報_スケジュールデータ), c介護保険_13訪問看護_定期巡回)
        With ss
            .dbサービス開始日時 = サービス開始日時
            .dbサービス終了日時 = サービス終了日時
            Dim st As String = m要介護度リスト(d日付関係.日付D_Int(サービス開始日時))
            ._pM要介護度 = m要介護度リスト(d日付関係.日付D_Int(サービス開始日時))

            ' The previous schedule object held by mData is dropped, so any reference to it taken
            ' before this call no longer matches mData.
            Me.mData.スケジュールデータ = New c月間スケジュール13_訪問看護_定期巡回(True, .db更新キー, Me.mData.請求_利用者情報.公費リスト, ss)

            Return mData.スケジュールデータ

        End With
    End Function


    ''' <summary>
    ''' Runs the one-line control setup, then either the weekly setup or, in monthly mode, shows the
    ''' calendar. 初期表示処理 runs last so that values are loaded into controls that are already
    ''' configured.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()

        With Me.クライアントForm

            '１行版　初期化
            Me.InitContorols()

            If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                Me.InitControls_週間()
            Else
                '月間表示と、日割り表示
                .dateカレンダー.Visible = True


            End If

        End With


        Me.初期表示処理()
    End Sub


    Public Overrides Sub クライアントForm_Nothing()


        ' Only this editor's reference is cleared; Run.クライアントForm and Run.SaveクライアントForm are left
        ' as they are.
        Me.クライアントForm = Nothing

    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Me.mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function

    ''' <summary>
    ''' Accepts every input. Entries are blocked instead by InvokeScreen2Data, which disables OK
    ''' through s_setエラーステータス.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True

    End Function

    ''' <summary>
    ''' Base OK handling runs first, and only then is the edited record pushed into the month record
    ''' and the schedule lists.
    ''' </summary>
    Public Overrides Sub btnOK_Click_Extra()
        MyBase.btnOK_Click_Extra()

        Me.s_do吹き出しClose後のスケジュール情報を反映()

    End Sub

    Private Sub s_do吹き出しClose後のスケジュール情報を反映()


        'とりあえず、全部設定する
        mData.介護保険情報_スケジュールデータ.s_Set医療系_介護保険情報To月単位情報(Me.mData.請求_月単位情報)


        ' A 32-slot string array is passed in empty; nothing here reads it after the call.
        Dim stSetteiTsukiHin(31) As String

        mData.介護保険情報_スケジュールデータ.s_do吹き出しClose後に他の月間と週間全スケジュールにも反映(mData.スケジュールデータ, mData._週間スケジュール_リスト, mData._月間スケジュール_リスト, m要介護度リスト, Me.mData.請求_月単位情報, stSetteiTsukiHin)


    End Sub

    ''' <summary>
    ''' Asserts that office data is present, resets errItems to a new empty list, and returns True.
    ''' No office property is checked for this service.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean

        _Assert(iキャッシュ_データ Is Nothing = False, "プロパティ確認：事業所情報がNothing")

        errItems = New List(Of String)
        Dim ret As Boolean = True

        Dim errItem As String = ""


        Dim sc = DirectCast(mData.スケジュールデータ, c月間スケジュール13_訪問看護_定期巡回)

        With iキャッシュ_データ

        End With


        Return ret

    End Function

    ''' <summary>
    ''' Selects the first combo item that matches value. An empty item is chosen only when value is
    ''' empty. Non-empty items are compared with value through ToInt. If nothing matches, the
    ''' current selection is left unchanged.
    ''' </summary>
    Private Sub ToComboBox資格者区分(ByVal combo As ComboBox, ByVal value As String)

        For Each str As String In combo.Items
            If String.Empty = str AndAlso String.Empty = value Then
            ElseIf String.Empty = str OrElse ToInt(str, False) <> ToInt(value, False) Then
                Continue For
            End If
            combo.SelectedItem = str
            Exit Sub
        Next
    End Sub

    ''' <summary>
    ''' Loads the insurance record into the controls, clears the re-entry guard, and runs
    ''' InvokeScreen2Data once. It then snapshots the add-on state for the reduction checkbox and
    ''' refreshes the office list last. Every control write before the guard is cleared happens with
    ''' the guard still True from construction, so none of them triggers recalculation.
    ''' </summary>
    Public Sub 初期表示処理()

        '３）データをコントロールにセット

        With Me.クライアントForm

            Dim sc = DirectCast(mData.介護保険情報_スケジュールデータ, c介護保険_13訪問看護_定期巡回)
            Dim sc2 = DirectCast(Me.mData.スケジュールデータ, c月間スケジュール13_訪問看護_定期巡回)

            ' When an office is already set, its defaults for the emergency and special-management
            ' add-ons are read for the billing month, and the saved special-management class is
            ' kept for later restores. With no office, monthly billing is selected.
            If String.Empty = sc.dbFK_サービス事業所 = False Then

                Dim jj = sc._pCash事業所情報
                Me.m選択済み_FK_事業所 = sc.dbFK_サービス事業所

                Me.m緊急時訪問看護加算_デフォルト値 = jj.f_Get事象優先_事業所体制_訪問看護_緊急時加算(sc._intサービス種類, d日付関係.西暦YM_Int(Me.請求_利用者情報.請求年月_月初))
                Me.m特別管理体制_デフォルト値 = jj.f_Get事象優先_事業所体制_訪問看護_特別管理加算(sc._intサービス種類, d日付関係.西暦YM_Int(Me.請求_利用者情報.請求年月_月初))
                Me.m特別管理加算区分_設定済み値 = sc._p13看護系_特別管理加算_区分
            Else
                .radio給付単位_１ヶ月.Checked = True
            End If

            ' A 日割 initial state only marks the schedule object as 日割; otherwise the monthly radio
            ' is forced on.
            If sc._pIs吹き出し表示_初期値は日割 Then

                sc2.Is日割タイプ = True
            Else
                .radio給付単位_１ヶ月.Checked = True
            End If

            ' CheckBox2 stands for the 特別指示減算 service kind. It is ticked when the record already
            ' holds that kind, and InvokeScreen2Data maps it back the same way.
            .CheckBox2.Checked = sc._t訪問看護_サービス種別 = en.訪問看護_定期巡回用サービス種別.訪問看護特別指示減算


            Me.ToComboBox資格者区分(.cmb資格者区分, sc.db資格者区分)
            cVal.ToCheckBox_あり(.chk初回加算, sc._Is一月全体での初回加算有無)
            cVal.ToCheckBox_あり(.chk看護介護職員連携加算, cVal.Isあり(sc.db介護連携強化加算))
            .date出席日._My日付 = sc.db出席日

            cVal.ToCheckBox_あり(.CheckBox1, en.訪問看護_定期巡回用サービス種別.訪問看護特別指示減算 = sc._t訪問看護_サービス種別)


            Me.s_setコントロール有効_無効()


            ' If(...) yields 0 or 1, which becomes False or True. The box is ticked only when the
            ' month-level emergency office is set and equals this record's office; a slot held by
            ' another office leaves it clear.
            .chk緊急時訪問加算.Checked = If(String.Empty = sc._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 OrElse sc.dbFK_サービス事業所 <> sc._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所, 0, 1)
            ' Special management is ticked only when the record says it is claimed and the
            ' month-level office is this record's office.
            .chk特別管理加算.Checked = If(sc._p13看護系_Is特別管理加算を算定 = False OrElse sc._p13看護系_特別管理加算_月単位情報_FK_事業所 <> sc.dbFK_サービス事業所, 0, 1)

            ' When special management is clear, both class radios are cleared and disabled, so no
            ' class can be chosen without the add-on.
            If .chk特別管理加算.Checked Then
                cVal.ToRadioButton_なし_Ⅰ_Ⅱ(Nothing, .rdo特別管理加算Ⅰ, .rdo特別管理加算Ⅱ, sc._p13看護系_特別管理加算_区分)
            Else
                .rdo特別管理加算Ⅰ.Checked = False
                .rdo特別管理加算Ⅱ.Checked = False
                .rdo特別管理加算Ⅰ.Enabled = False
                .rdo特別管理加算Ⅱ.Enabled = .rdo特別管理加算Ⅰ.Enabled
            End If

            cVal.ToControls退院時共同指導加算(.chk退院時共同指導加算, .chk退院時共同指導加算_1回目, .date退院時共同指導加算1回目_指導日, .chk退院時共同指導加算_2回目, .date退院時共同指導加算2回目_指導日, .chk初回加算, sc)

            ' This overrides the main box that ToControls退院時共同指導加算 has just set. It is ticked only
            ' when 初回加算 is clear and the month record says the guidance add-on is being claimed.
            ' Example: with 初回加算 ticked, Not (True OrElse ...) gives False.
            .chk退院時共同指導加算.Checked = Not (.chk初回加算.Checked OrElse Not Me.請求_利用者情報._p予定または実績_月単位情報DBデータ._pIs退院時共同指導加算を算定中)

            ' In weekly mode the guidance add-on and its detail panel cannot be edited.
            If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                .chk退院時共同指導加算.Enabled = False
                .zBase退院時共同指導加算_回数など.Enabled = False
            End If


            'ターミナル
            Dim Isターミナルケア加算情報を表示 As Boolean = False
            ' The terminal-care panel is shown only in the 実績管理 tab, and only while the actual
            ' month record has no terminal-care office yet.
            If Run.MajorNo = en.タブボタン_番号.実績管理 Then
                If String.Empty = 請求_利用者情報.DB月単位情報_実績.ターミナルケア算定_FK_事業所 Then Isターミナルケア加算情報を表示 = True
            End If
            .panelターミナルケア.Visible = Isターミナルケア加算情報を表示

            .date死亡日._My日付 = sc._p13看護系_ターミナルケア加算_月単位情報_死亡日
            ' Terminal care is ticked only when the record has an office and the month-level
            ' terminal-care office equals it.
            .chkターミナルケア.Checked = If(String.Empty = sc.dbFK_サービス事業所 OrElse sc._p13看護系_ターミナルケア加算_月単位情報_FK_事業所 <> sc.dbFK_サービス事業所, 0, 1)


            ' Mountain-area flags are copied from the record onto the schedule object before
            ' 初期表示_共通 runs.
            sc2.対象_XX_中山間地域事業所 = sc.db中山間事業所加算
            sc2.対象_XX_中山間地域利用者 = sc.db中山間利用者加算


            Me.初期表示_共通(Me.m提供票日付リスト)

            ' Clearing the guard here is what turns on change handling. The first
            ' InvokeScreen2Data then writes the loaded controls back into the record and sets any
            ' error message.
            mIsScreen2Dataの処理中 = False
            InvokeScreen2Data()

            Me.s_set退院時共同指導加算_ツールチップ()

            ' The snapshot is taken after InvokeScreen2Data, so it holds the control state after
            ' that pass has reconciled it.
            s_save減算行クリックのための吹き出し加算情報(sc)

            ' When 日割 is enabled and a start day past the first entry is selected, the calendar is
            ' rebuilt. mIsカレンダーClick is held True only for that call, because s_renewカレンダー選択日 does
            ' nothing without it.
            If .cmb日割_開始日.Enabled Then
                If 0 < .cmb日割_開始日.SelectedIndex Then
                    mIsカレンダーClick = True
                    Me.s_renewカレンダー選択日()

                    mIsカレンダーClick = False
                End If
            End If
        End With


        '最も先頭優先でセットする
        m事業所リスト.RefreshJigyosyoList()

    End Sub

    ''' <summary>
    ''' Copies every control into the insurance record, reconciles the month-level add-on slots,
    ''' recalculates the schedule and units, and applies error messages. It returns True on every
    ''' path. While a pass is running, a nested call returns at once, so control writes made inside
    ''' the pass cannot recurse through the change handlers. Each s_setエラーステータス call overwrites
    ''' lblMsg, so when several errors apply, the one set last is the one shown.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean


        If mIsScreen2Dataの処理中 Then Return True

        mIsScreen2Dataの処理中 = True

        MyBase.InvokeScreen2Data()
        Dim sc = DirectCast(Me.mData.介護保険情報_スケジュールデータ, c介護保険_13訪問看護_定期巡回)

        With Me.クライアントForm

            ' Monthly billing stores 0 for both 日割 days. 日割 stores the combos' SelectedIndex
            ' values, whereas s_renewカレンダー選択日 parses the item text instead.
            If .radio給付単位_１ヶ月.Checked Then
                sc.dbM日割_開始日付 = 0
                sc.dbM日割_終了日付 = 0
            Else
                sc.dbM日割_開始日付 = .cmb日割_開始日.SelectedIndex
                sc.dbM日割_終了日付 = .cmb日割_終了日.SelectedIndex
            End If

            ' The service kind is reset to 訪問 on every pass and switched to 特別指示減算 only while
            ' CheckBox2 is ticked.
            sc.dbサービス種別 = en.enumToString(en.訪問看護_定期巡回用サービス種別.訪問, True)

            If .CheckBox2.Checked Then
                sc.dbサービス種別 = en.enumToString(en.訪問看護_定期巡回用サービス種別.訪問看護特別指示減算, True)
            End If

            sc.db資格者区分 = .cmb資格者区分.SelectedItem
            ' With no item selected the stored value is Nothing, which VB's string = treats as
            ' equal to String.Empty, so the missing-qualifier error is raised in that case too.
            Dim 資格者区分の指定がない As Boolean = (String.Empty = sc.db資格者区分)

            sc.db初回加算 = cVal.To_1なし_or_2あり(.chk初回加算.Checked)
            sc.db介護連携強化加算 = cVal.To_1なし_or_2あり(.chk看護介護職員連携加算.Checked)

            ' Unticking the collaboration add-on clears the attendance date before it is stored,
            ' so the record never keeps a date for an unticked add-on.
            If .chk看護介護職員連携加算.Checked Then
            Else
                .date出席日._My日付 = Nothing
            End If
            sc.db出席日 = .date出席日._My日付


            sc.dbサービス提供体制加算 = cVal.FromCheckBox_あり(Me.画面_サービス提供強化加算)
            sc.db処遇改善加算 = cVal.FromRadioButton_なし_Ⅰ_Ⅱ_Ⅲ(Me.画面_介護職員処遇改善加算_なし, Me.画面_介護職員処遇改善加算_Ⅰ, Me.画面_介護職員処遇改善加算_Ⅱ, Me.画面_介護職員処遇改善加算_Ⅲ)


            sc.db中山間事業所加算 = cVal.FromCheckBox_該当(Me.画面_中山間地域事業所)
            sc.db中山間利用者加算 = cVal.FromCheckBox_該当(Me.画面_中山間地域利用者)


            ' This is True only when mCtl_chk緊急時加算 is set, which クライアントForm_Value_Changed does
            ' when the emergency checkbox raised the event. The slot reconciliation below runs
            ' only in that case.
            Dim chk緊急時訪問加算の選択時イベント以外で呼ばれたとき As Boolean = Not (Me.mCtl_chk緊急時加算 Is Nothing)

            If chk緊急時訪問加算の選択時イベント以外で呼ばれたとき Then
                ' Ticking takes the month-level slot when it is empty; if another office holds the
                ' slot, the box is unticked instead. Unticking releases the slot only when this
                ' record's office holds it.
                If .chk緊急時訪問加算.Checked Then
                    If String.Empty = sc._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 Then
                        sc._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 = sc.dbFK_サービス事業所

                    Else
                        If sc._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 <> sc.dbFK_サービス事業所 Then
                            .chk緊急時訪問加算.Checked = False
                        End If
                    End If
                Else
                    If sc._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 = sc.dbFK_サービス事業所 Then
                        sc._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 = ""
                    End If
                End If
            End If

            ' Set when the special-management slot is newly claimed, or the box is ticked, with
            ' neither class radio chosen.
            Dim is特別管理加算区分_未選択のとき As Boolean = False

            ' The special-management marker is also set when a class radio raised the event, so
            ' those changes reconcile the slot too.
            chk緊急時訪問加算の選択時イベント以外で呼ばれたとき = Not (Me.mCtl_chk特別管理加算 Is Nothing)

            If chk緊急時訪問加算の選択時イベント以外で呼ばれたとき Then
                If .chk特別管理加算.Checked Then

                    If String.Empty = sc._p13看護系_特別管理加算_月単位情報_FK_事業所 Then
                        sc._p13看護系_特別管理加算_月単位情報_FK_事業所 = sc.dbFK_サービス事業所

                        If .rdo特別管理加算Ⅰ.Checked OrElse .rdo特別管理加算Ⅱ.Checked Then
                        Else
                            is特別管理加算区分_未選択のとき = True
                        End If
                    Else
                        If sc._p13看護系_特別管理加算_月単位情報_FK_事業所 <> sc.dbFK_サービス事業所 Then
                            .chk特別管理加算.Checked = False
                        End If
                    End If
                Else
                    If sc._p13看護系_特別管理加算_月単位情報_FK_事業所 = sc.dbFK_サービス事業所 Then
                        sc._p13看護系_特別管理加算_月単位情報_FK_事業所 = ""

                    End If
                End If
            End If

            ' The class is stored only when the schedule has an office. It is cleared first and
            ' then read from the radios.
            If .chk特別管理加算.Checked And Not (String.Empty = mData.スケジュールデータ.FK_事業所) Then
                sc._p13看護系_特別管理加算_区分 = ""
                sc._p13看護系_特別管理加算_区分 = cVal.FromRadioButton_なし_Ⅰ_Ⅱ(Nothing, .rdo特別管理加算Ⅰ, .rdo特別管理加算Ⅱ)
            End If

            ' The class check is repeated here outside the reconciliation, so it runs on every
            ' pass where the box is ticked with neither radio set.
            If .chk特別管理加算.Checked Then
                If .rdo特別管理加算Ⅰ.Checked OrElse .rdo特別管理加算Ⅱ.Checked Then
                Else
                    is特別管理加算区分_未選択のとき = True
                End If
            End If


            Dim is退院時共同指導回数1_未入力のとき As Boolean = False
            Dim is退院時共同指導回数2_未入力のとき As Boolean = False

            ' With an office set, the controls are written into the record and read straight back,
            ' so the controls show what the record kept.
            If String.Empty = sc.dbFK_サービス事業所 = False Then

                cVal.FromControls退院時共同指導加算(.chk退院時共同指導加算, .chk退院時共同指導加算_1回目, .date退院時共同指導加算1回目_指導日, .chk退院時共同指導加算_2回目, .date退院時共同指導加算2回目_指導日, .chk初回加算, sc)

                cVal.ToControls退院時共同指導加算(.chk退院時共同指導加算, .chk退院時共同指導加算_1回目, .date退院時共同指導加算1回目_指導日, .chk退院時共同指導加算_2回目, .date退院時共同指導加算2回目_指導日, .chk初回加算, sc)
            End If

            ' A missing guidance date is flagged only for a visit slot whose service type and
            ' office match this record. Slots held by other offices are not checked.
            If .chk退院時共同指導加算.Enabled AndAlso .chk退院時共同指導加算.Checked Then

                If .chk退院時共同指導加算_1回目.Checked Then
                    If sc._p13看護系_退院時共同指導加算_月単位情報_サービス種類1 = sc._pサービス種類 AndAlso sc._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1 = sc.dbFK_サービス事業所 Then
                        If isNullDate(.date退院時共同指導加算1回目_指導日._My日付) Then
                            With Me.クライアントForm
                                is退院時共同指導回数1_未入力のとき = True
                            End With
                        End If
                    End If
                End If
                If .chk退院時共同指導加算_2回目.Checked Then
                    If sc._p13看護系_退院時共同指導加算_月単位情報_サービス種類2 = sc._pサービス種類 AndAlso sc._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2 = sc.dbFK_サービス事業所 Then
                        If isNullDate(.date退院時共同指導加算2回目_指導日._My日付) Then

                            With Me.クライアントForm
                                is退院時共同指導回数2_未入力のとき = True

                            End With

                        End If
                    End If
                End If
            End If

            Dim is死亡日_未チェックのとき As Boolean = False
            ' Terminal care is stored only while its checkbox is visible. Ticking claims the month
            ' slot for this office and stores the death date when one is given. Unticking empties
            ' the slot key and clears the date box.
            If .chkターミナルケア.Visible Then
                If .chkターミナルケア.Checked Then
                    sc._p13看護系_ターミナルケア加算_月単位情報_FK_事業所 = sc.dbFK_サービス事業所
                    If isNullDate(.date死亡日._My日付) Then
                        is死亡日_未チェックのとき = True
                    Else
                        sc._p13看護系_ターミナルケア加算_月単位情報_死亡日 = .date死亡日._My日付
                    End If
                Else
                    sc._p13看護系_ターミナルケア加算_月単位情報_FK_事業所 = ""
                    If isNullDate(.date死亡日._My日付) Then
                    Else
                        .date死亡日._My日付 = Nothing
                    End If
                End If
            End If


            Dim is特別指示減算_月間表示チェックされているが前段で他サービスのスケジュールがないとき As Boolean = False

            ' With CheckBox2 ticked, other schedules in the month list with the same service type
            ' and office are scanned, and the one with this record's update key is skipped.
            ' isTyuusanbetuAddbenefitExist starts True from CheckBox2, so the error depends only
            ' on whether some other schedule has service-kind value 1. Example: if the only other
            ' schedule has value 2, isTyuusanAddbenefitExist stays False and the error is raised.
            If String.Empty = sc.dbFK_サービス事業所 = False Then

                If .CheckBox2.Checked Then

                    Dim isTyuusanAddbenefitExist As Boolean = False
                    Dim isTyuusanbetuAddbenefitExist As Boolean = .CheckBox2.Checked

                    For Each sa In mData._月間スケジュール_リスト
                        If sc._pサービス種類 <> sa.Intサービス種類 OrElse sc.dbFK_サービス事業所 <> sa.FK_サービス事業所 Then Continue For

                        If sc.db更新キー = sa.更新キー Then
                        Else

                            If ToInt(sa.対象_13_サービス種別, False) = 1 Then
                                isTyuusanAddbenefitExist = True

                            ElseIf ToInt(sa.対象_13_サービス種別, False) = 2 Then
                                isTyuusanbetuAddbenefitExist = True
                            End If
                        End If
                    Next


                    If isTyuusanbetuAddbenefitExist = False OrElse isTyuusanAddbenefitExist Then
                    Else
                        is特別指示減算_月間表示チェックされているが前段で他サービスのスケジュールがないとき = True
                    End If
                End If


            End If


            Dim is介護_介護連携強化会議_未入力のとき As Boolean = False
            ' The attendance-date check applies only when CheckBox2 is clear and the record's
            ' office equals the office key that mCashManager lists for this service type.
            If String.Empty = sc.dbFK_サービス事業所 = False AndAlso mCashManager.認証適用後のサービス種類別自社FK_事業所List(sc._intサービス種類) = sc.dbFK_サービス事業所 Then
                If .CheckBox2.Checked Then
                Else
                    If .chk看護介護職員連携加算.Checked Then
                        If isNullDate(.date出席日._My日付) Then
                            is介護_介護連携強化会議_未入力のとき = True
                        End If
                    End If
                End If
            End If

            Dim msg As String = ""

            ' When public expense and the monthly service clash for the chosen billing mode, that
            ' message is shown instead of a recalculation: units are blanked and the schedule is
            ' not rebuilt.
            If c吹き出し_画面_共通.f_Check公費月途中と月額サービス(Me.請求_利用者情報, Me.クライアントForm.radio給付単位_日割り.Checked, mData.スケジュールデータ.intサービス種類, en.enumToString(en.訪問看護_定期巡回用サービス種別.訪問, True)) Then
            Else
                msg = c吹き出し_画面_共通.f_Show公費が月途中と月額サービス_メッセージ(請求_利用者情報())

            End If


            If msg <> "" Then

                With Me.クライアントForm
                    .lblMsg.Text = msg
                    .lbl単位数.Text = ""
                    .picタイトル.Refresh()
                End With
            Else
                ' Recalculation runs before the error messages, so any error set below replaces
                ' what this step wrote to lblMsg and the unit label.
                Me.クライアントForm_スケジュール再作成と単位数計算()

                If 資格者区分の指定がない Then
                    s_setエラーステータス("資格者区分を選択してください。")
                End If


                If is特別管理加算区分_未選択のとき Then
                    s_setエラーステータス("特別管理加算のⅠかⅡを選択してください。")
                End If

                If is死亡日_未チェックのとき Then
                    s_setエラーステータス("死亡日を設定してください。")
                End If
                If is退院時共同指導回数2_未入力のとき Then
                    s_setエラーステータス("退院時共同指導加算(２回目)の指導実施年月日を指定してください。")
                End If
                If is退院時共同指導回数1_未入力のとき Then
                    s_setエラーステータス("退院時共同指導加算(１回目)の指導実施年月日を指定してください。")
                End If
                If is特別指示減算_月間表示チェックされているが前段で他サービスのスケジュールがないとき Then
                    s_setエラーステータス("「" & .CheckBox2.Text & "」をスケジュールする前に通常のスケジュールを作成してください。")
                End If

                If is介護_介護連携強化会議_未入力のとき Then
                    s_setエラーステータス("介護連携強化加算の会議等出席日を指定してください。")
                End If

            End If

            ' Enable states are refreshed last. With CheckBox2 ticked this also blanks the start
            ' and end times, and the start-time check below leaves that case out.
            Me.s_setコントロール有効_無効()

            ' The start-time message is set only when no other message is showing.
            If .CheckBox2.Checked = False AndAlso .lblMsg.Text = "" AndAlso Me.画面_text開始時間.Text = "" Then
                '時間未入力だけチェック
                s_setエラーステータス("開始時間を指定してください。")

            End If

        End With
        mIsScreen2Dataの処理中 = False

        Return True


    End Function


    ''' <summary>
    ''' Shows the message, blanks the units and the title's service code, repaints the title, and
    ''' disables OK.
    ''' </summary>
    Private Sub s_setエラーステータス(iMsg As String)

        With Me.クライアントForm
            .lblMsg.Text = iMsg
            .lbl単位数.Text = ""
            Me.タイトル_サービスコードと名称 = ""
            .picタイトル.Refresh()
            .btnOK.Enabled = False

        End With

    End Sub

    ''' <summary>
    ''' Applies a newly chosen office. It stores the office key, reads the office's defaults for the
    ''' billing month, reconciles the emergency and special-management boxes with the month-level
    ''' slots, reloads add-on defaults from existing schedules, and takes a new snapshot. The guard
    ''' is True while the two boxes are reconciled and is cleared before the special-management
    ''' default check, so unticking that box there does run the change handler.
    ''' </summary>
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)

        Dim sc = DirectCast(mData.スケジュールデータ, c月間スケジュール13_訪問看護_定期巡回)

        With sc

            Dim yyyymm As Integer = d日付関係.西暦YM_Int(Me.請求_利用者情報.請求年月_月初)

            Me.m選択済み_FK_事業所 = jjV2.PK_サービス事業者

            .FK_事業所 = jjV2.PK_サービス事業者
            Me.m施設区分 = jjV2.f_Get事象優先_事業所体制_施設区分(.intサービス種類, yyyymm)

            Me.m市町村独自加算_デフォルト値 = jjV2.f_Get事象優先_事業所体制_地域密着_市町村独自加算(.intサービス種類, yyyymm)


            Me.m緊急時訪問看護加算_デフォルト値 = jjV2.f_Get事象優先_事業所体制_訪問看護_緊急時加算(.intサービス種類, yyyymm)
            Me.m特別管理体制_デフォルト値 = jjV2.f_Get事象優先_事業所体制_訪問看護_特別管理加算(.intサービス種類, yyyymm)

            With .介護保険情報_13訪問看護_定期巡回
                .dbFK_サービス事業所 = jjV2.PK_サービス事業者

                Me.m特別管理加算区分_設定済み値 = ._p13看護系_特別管理加算_区分
                Me.mIsScreen2Dataの処理中 = True

                '緊急時訪問看護加算
                If Me.クライアントForm.chk緊急時訪問加算.Checked Then
                    'すでに、別の事業所で選択済みの場合で、同じ日時範囲なら削除
                    If c吹き出し_月間_13_訪問看護.f_Is同一時間帯以外のスケジュールあり(Me.データ_週間or月間, Me.mData.スケジュールデータ, Me.請求_利用者情報.DB週間プラン_リスト, Me.請求_利用者情報._p予定または実績_月間DBデータ_リスト, 画面_dateカレンダー._My選択日リスト) Then

                        If jjV2.PK_サービス事業者 = ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 Then
                        Else
                            Me.クライアントForm.chk緊急時訪問加算.Checked = False
                        End If
                    Else
                        ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 = jjV2.PK_サービス事業者
                    End If
                Else
                    ' An unticked box is ticked again when the new office already holds the
                    ' emergency slot.
                    If jjV2.PK_サービス事業者 = ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 Then
                        Me.クライアントForm.chk緊急時訪問加算.Checked = True

                    End If
                End If


                If Me.クライアントForm.chk特別管理加算.Checked Then


                    'すでに、別の事業所で選択済みの場合で、同じ日時範囲なら削除
                    If c吹き出し_月間_13_訪問看護.f_Is同一時間帯以外のスケジュールあり(Me.データ_週間or月間, Me.mData.スケジュールデータ, Me.請求_利用者情報.DB週間プラン_リスト, Me.請求_利用者情報._p予定または実績_月間DBデータ_リスト, 画面_dateカレンダー._My選択日リスト) Then
                        If jjV2.PK_サービス事業者 = ._p13看護系_特別管理加算_月単位情報_FK_事業所 Then
                        Else
                            Me.クライアントForm.chk特別管理加算.Checked = False
                            Me.クライアントForm.rdo特別管理加算Ⅰ.Checked = False

                            Me.クライアントForm.rdo特別管理加算Ⅱ.Checked = False

                        End If
                    Else
                        ._p13看護系_特別管理加算_月単位情報_FK_事業所 = jjV2.PK_サービス事業者
                    End If
                Else
                    ' For special management, the box is ticked again only when the new office
                    ' holds the slot and the stored class converts to 2 or more.
                    If jjV2.PK_サービス事業者 = ._p13看護系_特別管理加算_月単位情報_FK_事業所 Then
                        If 2 <= ToInt(._p13看護系_特別管理加算_区分, False) Then
                            Me.クライアントForm.chk特別管理加算.Checked = True

                        End If
                    End If
                End If

                ' An office terminal-care setting that converts to less than 2 clears the
                ' terminal-care box and the death date.
                If 2 > ToInt(jjV2.f_Get事象優先_事業所体制_訪問看護_ターミナルケア体制(sc.intサービス種類, yyyymm), False) Then
                    Me.クライアントForm.chkターミナルケア.Checked = False
                    Me.クライアントForm.date死亡日._My日付 = Nothing
                End If

                ' Emergency stays ticked only when the office default converts to exactly 2, while
                ' special management below needs 2 or more.
                If 2 <> ToInt(Me.m緊急時訪問看護加算_デフォルト値, False) Then
                    Me.クライアントForm.chk緊急時訪問加算.Checked = False
                End If
                ' A ticked box gives the slot to the new office when the slot is empty or already
                ' belongs to that office.
                If Me.クライアントForm.chk緊急時訪問加算.Checked Then
                    If String.Empty = ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 OrElse jjV2.PK_サービス事業者 = ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 Then
                        ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 = jjV2.PK_サービス事業者
                    ElseIf jjV2.PK_サービス事業者 = ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 Then
                        ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 = ""

                    End If
                End If

                Me.mIsScreen2Dataの処理中 = False


                If 2 > ToInt(Me.m特別管理体制_デフォルト値, False) Then
                    Me.クライアントForm.chk特別管理加算.Checked = False

                End If
                If Me.クライアントForm.chk特別管理加算.Checked Then
                    If String.Empty = ._p13看護系_特別管理加算_月単位情報_FK_事業所 OrElse jjV2.PK_サービス事業者 = ._p13看護系_特別管理加算_月単位情報_FK_事業所 Then
                        '事業所を適用
                        ._p13看護系_特別管理加算_月単位情報_FK_事業所 = jjV2.PK_サービス事業者
                    ElseIf jjV2.PK_サービス事業者 = ._p13看護系_特別管理加算_月単位情報_FK_事業所 Then
                        ._p13看護系_特別管理加算_月単位情報_FK_事業所 = ""

                        ._p13看護系_特別管理加算_区分 = ""
                    End If
                End If

                ' Defaults are then reloaded from existing schedules. s_set初回加算のデフォルト設定 runs after
                ' the guidance defaults and can only tick 初回加算, never untick it.
                s_set看護系加算のデフォルト設定()


                Me.s_set介護職員連携強化加算_デフォルト値()


                Me.s_set退院時共同指導加算_デフォルト値()

                Me.s_set初回加算のデフォルト設定()


                Me.s_setコントロール有効_無効()


                ' The record's office key is written once more after the defaults, and the
                ' snapshot for the reduction checkbox is taken from the final control state.
                mData.介護保険情報_スケジュールデータ.dbFK_サービス事業所 = jjV2.PK_サービス事業者

                Me.s_save減算行クリックのための吹き出し加算情報(Me.mData.介護保険情報_スケジュールデータ)

            End With


        End With

    End Sub

    ''' <summary>
    ''' Only the radio that became checked acts, so switching between the two billing radios runs
    ''' InvokeScreen2Data once rather than twice.
    ''' </summary>
    Private Sub クライアントForm_RadioButton_Changed(sender As Object, e As System.EventArgs)

        Dim rdo As RadioButton = CType(sender, RadioButton)

        If Not rdo.Checked Then Return

        If Me.mIsScreen2Dataの処理中 = False Then

            Me.InvokeScreen2Data()
            m事業所リスト.RefreshJigyosyoList()

        End If

    End Sub

    ''' <summary>
    ''' Central change handler. It clears the markers, restores the snapshot while CheckBox2 is
    ''' ticked, and refuses add-on ticks that break the one-office-per-month or mutual-exclusion
    ''' rules. It then marks which add-on raised the change, runs InvokeScreen2Data, and clears the
    ''' markers again. A refusal unticks the box and returns early; that untick happens with the
    ''' guard clear, so it raises this handler again and recalculates.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(sender As Object, e As System.EventArgs)

        If Me.mIsScreen2Dataの処理中 = False Then

            mCtl_chk緊急時加算 = Nothing
            mCtl_chk特別管理加算 = Nothing
            mCtl_chk退院時共同 = Nothing
            mCtl_chkターミナル = Nothing


            Dim sc = DirectCast(Me.mData.スケジュールデータ, c月間スケジュール13_訪問看護_定期巡回)
            Dim sc通常 = sc.介護保険情報_13訪問看護_定期巡回

            With Me.クライアントForm

                Dim chk As CheckBox

                ' While CheckBox2 is ticked, every change restores the snapshot instead of
                ' checking add-ons. The restore runs with the guard set, so it does not come back
                ' into this handler.
                If .CheckBox2.Checked Then
                    Me.s_show減算行クリック後の加算情報(sc通常)
                    Me.s_setコントロール有効_無効()
                    Me.InvokeScreen2Data()

                    Return

                End If

                If TypeOf sender Is CheckBox Then
                    chk = CType(sender, CheckBox)

                    With sc
                        If chk.Equals(Me.クライアントForm.chk緊急時訪問加算) AndAlso Me.クライアントForm.chk緊急時訪問加算.Checked Then
                            ' The emergency slot is already held by another office: that office's
                            ' name is shown and the tick is undone.
                            If String.Empty <> sc通常._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 Then

                                If sc通常._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 <> .FK_事業所 Then

                                    'すでに、別の事業所で選択済み
                                    Dim jji As cCashJigyosyo
                                    jji = mCashManager.Get_サービス事業所情報_PK_Key(sc通常._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所)
                                    MsgBox("緊急時訪問加算は、同一月内で１ヵ所しか指定できません。" & vbCr & "(指定済み事業所【" & jji.GetKobetuMeisyo(sc通常._intサービス種類) & "】)")
                                    chk.Checked = False
                                    Return
                                End If
                            End If
                        End If

                        ' A warning appears when emergency is ticked while the first character of
                        ' the office default is not "2". Mid of an empty default gives an empty
                        ' string, which also warns.
                        If chk.Equals(Me.クライアントForm.chk緊急時訪問加算) AndAlso Me.クライアントForm.chk緊急時訪問加算.Checked AndAlso "2" <> Mid(Me.m緊急時訪問看護加算_デフォルト値, 1, 1) Then
                            If String.Empty <> mData.スケジュールデータ.FK_事業所 Then
                                ShowMsg("事業所情報の「緊急時訪問看護加算(" & m緊急時訪問看護加算_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                            End If
                        End If

                        If chk.Equals(Me.クライアントForm.chk緊急時訪問加算) Then
                            '最後に設定されたコントロールをもつことで、半角数字の1用の場合、判定できる
                            Me.mCtl_chk緊急時加算 = chk
                        End If
                    End With
                    With sc

                        If chk.Equals(Me.クライアントForm.chk特別管理加算) Then

                            If Me.クライアントForm.chk特別管理加算.Checked Then
                                If String.Empty <> sc通常._p13看護系_特別管理加算_月単位情報_FK_事業所 Then
                                    If sc通常._p13看護系_特別管理加算_月単位情報_FK_事業所 <> sc通常.dbFK_サービス事業所 Then
                                        'すでに、別の事業所で選択済み
                                        Dim jji As cCashJigyosyo
                                        jji = mCashManager.Get_サービス事業所情報_PK_Key(sc通常._p13看護系_特別管理加算_月単位情報_FK_事業所)

                                        MsgBox("特別管理加算は、同一月内で１ヵ所しか指定できません。" & vbCr & "(指定済み事業所【" & jji.GetKobetuMeisyo(sc通常._intサービス種類) & "】)")
                                        Me.クライアントForm.chk特別管理加算.Checked = False
                                        Return
                                    End If
                                End If

                                ' Both branches enable the class radios and, when this office
                                ' holds the slot, restore the saved class: 2 selects Ⅰ and 3
                                ' selects Ⅱ. A default converting to 1 additionally shows a
                                ' warning.
                                If 1 = ToInt(Me.m特別管理体制_デフォルト値, False) Then

                                    If String.Empty <> mData.スケジュールデータ.FK_事業所 Then
                                        ShowMsg("事業所情報の「特別管理体制(" & m特別管理体制_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)

                                    End If

                                    Me.クライアントForm.rdo特別管理加算Ⅰ.Enabled = True
                                    Me.クライアントForm.rdo特別管理加算Ⅱ.Enabled = True

                                    If String.Empty <> sc通常._p13看護系_特別管理加算_月単位情報_FK_事業所 AndAlso sc通常._p13看護系_特別管理加算_月単位情報_FK_事業所 = sc通常.dbFK_サービス事業所 Then
                                        If 2 = ToInt(Me.m特別管理加算区分_設定済み値, False) Then
                                            Me.クライアントForm.rdo特別管理加算Ⅰ.Checked = True
                                        ElseIf 3 = ToInt(Me.m特別管理加算区分_設定済み値, False) Then
                                            Me.クライアントForm.rdo特別管理加算Ⅱ.Checked = True

                                        End If
                                    End If
                                Else
                                    Me.クライアントForm.rdo特別管理加算Ⅰ.Enabled = True
                                    Me.クライアントForm.rdo特別管理加算Ⅱ.Enabled = True

                                    If String.Empty <> sc通常._p13看護系_特別管理加算_月単位情報_FK_事業所 AndAlso sc通常._p13看護系_特別管理加算_月単位情報_FK_事業所 = sc通常.dbFK_サービス事業所 Then
                                        If 2 = ToInt(Me.m特別管理加算区分_設定済み値, False) Then
                                            Me.クライアントForm.rdo特別管理加算Ⅰ.Checked = True
                                        ElseIf 3 = ToInt(Me.m特別管理加算区分_設定済み値, False) Then
                                            Me.クライアントForm.rdo特別管理加算Ⅱ.Checked = True

                                        End If
                                    End If
                                End If
                            Else
                                ' Unticking special management clears and disables both class
                                ' radios.
                                Me.クライアントForm.rdo特別管理加算Ⅰ.Checked = False
                                Me.クライアントForm.rdo特別管理加算Ⅰ.Enabled = False
                                Me.クライアントForm.rdo特別管理加算Ⅱ.Checked = False
                                Me.クライアントForm.rdo特別管理加算Ⅱ.Enabled = False

                            End If
                            ' The marker is set for both ticking and unticking, so
                            ' InvokeScreen2Data either claims or releases the slot.
                            Me.mCtl_chk特別管理加算 = chk
                        End If

                    End With


                    With sc
                        ' Ticking the guidance add-on while 初回加算 is ticked is refused.
                        If chk.Equals(Me.クライアントForm.chk退院時共同指導加算) Then
                            If chk.Checked Then
                                If Me.クライアントForm.chk初回加算.Checked Then

                                    MsgBox("初回加算と、退院時共同指導加算は、同一月内に両方は算定できません。")

                                    chk.Checked = False
                                    Return
                                End If
                            End If
                            Me.mCtl_chk退院時共同 = chk
                        End If
                    End With


                    With sc
                        ' Ticking 初回加算 while the guidance add-on is ticked is refused when no
                        ' office is chosen or this office holds either guidance slot. Otherwise
                        ' the guidance add-on is unticked in its favour.
                        If chk.Equals(Me.クライアントForm.chk初回加算) Then
                            If chk.Checked Then
                                If Me.クライアントForm.chk退院時共同指導加算.Checked Then

                                    Dim fkJi1 As String = sc通常._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1
                                    Dim fkJi2 As String = sc通常._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2

                                    If String.Empty = .FK_事業所 OrElse fkJi1 = .FK_事業所 OrElse fkJi2 = .FK_事業所 Then

                                        MsgBox("初回加算と、退院時共同指導加算は、同一月内に両方は算定できません。")
                                        Me.クライアントForm.chk初回加算.Checked = False
                                        Return
                                    End If

                                    Me.クライアントForm.chk退院時共同指導加算.Checked = False
                                End If
                            End If
                        End If
                    End With


                    With sc
                        ' Ticking terminal care is refused when another office already holds the
                        ' terminal-care slot.
                        If chk.Equals(Me.クライアントForm.chkターミナルケア) AndAlso Me.クライアントForm.chkターミナルケア.Checked AndAlso String.Empty <> sc通常._p13看護系_ターミナルケア加算_月単位情報_FK_事業所 AndAlso sc通常._p13看護系_ターミナルケア加算_月単位情報_FK_事業所 <> sc通常.dbFK_サービス事業所 Then
                            'すでに、別の事業所で選択済み
                            Dim jji = mCashManager.Get_サービス事業所情報_PK_Key(sc通常._p13看護系_ターミナルケア加算_月単位情報_FK_事業所)

                            MsgBox("ターミナルケア加算は、１ヵ所しか指定できません。" & vbCr & "(指定済み事業所【" & jji.GetKobetuMeisyo(sc通常._intサービス種類) & "】)")
                            chk.Checked = False
                            Return
                        End If

                        If chk.Equals(Me.クライアントForm.chkターミナルケア) Then
                            Me.mCtl_chkターミナル = chk
                        End If
                    End With

                End If


                '特別管理加算　場合、Ⅰ、Ⅱがラジオボタンでも処理する
                If TypeOf sender Is RadioButton Then
                    If CType(sender, RadioButton).Equals(.rdo特別管理加算Ⅰ) OrElse CType(sender, RadioButton).Equals(.rdo特別管理加算Ⅱ) Then
                        mCtl_chk特別管理加算 = CType(sender, RadioButton)
                    End If
                End If

            End With


            '単なる切り替えはOK
            If TypeOf sender Is RadioButton AndAlso TryCast(sender, RadioButton).Checked = False Then
            Else
                Me.InvokeScreen2Data()
            End If

            '初期化
            mCtl_chk緊急時加算 = Nothing
            mCtl_chk特別管理加算 = Nothing
            mCtl_chk退院時共同 = Nothing

            mCtl_chkターミナル = Nothing

            ' Changes to the billing mode or to the 日割 days rebuild the calendar. The flag then
            ' stays True until the next change sets it False.
            If sender.Equals(Me.クライアントForm.radio給付単位_１ヶ月) OrElse sender.Equals(Me.クライアントForm.radio給付単位_日割り) OrElse sender.Equals(Me.クライアントForm.cmb日割_開始日) OrElse sender.Equals(Me.クライアントForm.cmb日割_終了日) Then
                Me.mIsカレンダーClick = True
                Me.s_renewカレンダー選択日()

            Else
                Me.mIsカレンダーClick = False
            End If

            ' Edits to date boxes skip the office list refresh; every other change refreshes it.
            If sender.Equals(Me.クライアントForm.date退院時共同指導加算1回目_指導日) OrElse sender.Equals(Me.クライアントForm.date死亡日) OrElse sender.Equals(Me.クライアントForm.date退院時共同指導加算2回目_指導日) OrElse sender.Equals(Me.クライアントForm.date出席日) Then

            Else
                m事業所リスト.RefreshJigyosyoList()

            End If
        End If

        ' This runs even when the guard is set, so enable states also follow changes made by code.
        Me.s_setコントロール有効_無効()

    End Sub

    ''' <summary>
    ''' Every value control shares クライアントForm_Value_Changed. Only the two billing-mode radios use
    ''' the radio handler, which acts on the checked side only.
    ''' </summary>
    Private Sub AddHandler_Sub()

        With Me.クライアントForm

            AddHandler .radio給付単位_１ヶ月.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
            AddHandler .radio給付単位_日割り.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed


            '値の変更
            AddHandler .time開始時間.TextChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .time終了時間.TextChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .cmb日割_開始日.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .cmb日割_終了日.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed


            '単独
            AddHandler .CheckBox2.CheckedChanged, AddressOf クライアントForm_Value_Changed

            'Chk
            AddHandler .chk初回加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk看護介護職員連携加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .date出席日._MyTextChanged, AddressOf クライアントForm_Value_Changed

            AddHandler .cmb資格者区分.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed


            AddHandler .chk緊急時訪問加算.CheckedChanged, AddressOf クライアントForm_Value_Changed

            AddHandler .chk特別管理加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .rdo特別管理加算Ⅰ.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .rdo特別管理加算Ⅱ.CheckedChanged, AddressOf クライアントForm_Value_Changed

            AddHandler .chkターミナルケア.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .date死亡日._MyTextChanged, AddressOf クライアントForm_Value_Changed

            AddHandler .chk退院時共同指導加算.CheckedChanged, AddressOf クライアントForm_Value_Changed


            AddHandler .chk退院時共同指導加算_1回目.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk退院時共同指導加算_2回目.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .date退院時共同指導加算1回目_指導日._MyTextChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .date退院時共同指導加算2回目_指導日._MyTextChanged, AddressOf クライアントForm_Value_Changed

            AddHandler .chk退院時共同指導加算.MouseMove, AddressOf chk退院時共同指導加算_MouseMove

        End With

    End Sub

    ''' <summary>
    ''' Base time handling runs first, then recalculation unless the guard is set.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(sender As Object, e As System.EventArgs)

        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)

        If Me.mIsScreen2Dataの処理中 = False Then
            Me.InvokeScreen2Data()
        End If

    End Sub

    ''' <summary>
    ''' True only while a calendar click or a billing-mode or 日割 change is being handled.
    ''' s_renewカレンダー選択日 acts only when it is set.
    ''' </summary>
    Private mIsカレンダーClick As Boolean
    ''' <summary>
    ''' Copies the calendar's selected days into m提供票日付リスト and rebuilds the disabled-day flags. For
    ''' a non-日割 schedule every day of the month is disabled. For 日割, days outside the start–end
    ''' range stay enabled. Days inside the range are disabled when there is no insurance card or
    ''' that day's care level lacks "要支援"; otherwise they copy the day's selected state.
    ''' </summary>
    Private Sub s_renewカレンダー選択日()

        If Me.mIsカレンダーClick Then

            ' The copy uses the calendar list's length, so m提供票日付リスト must be at least that long;
            ' it has 32 slots.
            Array.Copy(Me.クライアントForm.dateカレンダー._My選択日リスト, Me.m提供票日付リスト, Me.クライアントForm.dateカレンダー._My選択日リスト.Length)

            Dim sc = DirectCast(mData.スケジュールデータ, c月間スケジュール13_訪問看護_定期巡回)
            Dim sc請求月単位 = Me.請求_利用者情報._p予定または実績_月単位情報DBデータ


            Dim is無効日付(31) As Boolean


            sc請求月単位 = Me.請求_利用者情報._p予定または実績_月単位情報DBデータ
            Dim je月末 As Integer
            Dim js開始日 As Integer
            If sc.Is日割タイプ Then
                js開始日 = sc.日割_サービス開始日付
                je月末 = d日付関係.日付D_Int(Me.請求_利用者情報.請求年月_月末)

                ' The combo item text replaces the schedule's start day and the month end only
                ' when both combos have a selection past the first entry. Example: items "10" and
                ' "20" give the range 10 to 20, so days 1–9 and 21 onward stay enabled.
                If Me.画面_cmb日割_開始日.Enabled AndAlso 画面_cmb日割_開始日.SelectedIndex >= 1 AndAlso 画面_cmb日割_終了日.SelectedIndex >= 1 Then

                    js開始日 = ToInt(CStr(画面_cmb日割_開始日.SelectedItem), False)
                    je月末 = ToInt(CStr(画面_cmb日割_終了日.SelectedItem), False)
                End If

                For ye日付 As Integer = 1 To d日付関係.日付D_Int(Me.請求_利用者情報.請求年月_月末)

                    If ye日付 < js開始日 OrElse je月末 < ye日付 Then GoTo NEX1


                    ' (0 < InStr(...)) = False is True when the text does not contain "要支援", and
                    ' then the day is disabled.
                    If Me.請求_利用者情報.保険証情報 Is Nothing OrElse _
                        0 < InStr(Me.請求_利用者情報.保険証情報.要介護リスト(ye日付), "要支援") = False Then

                        is無効日付(ye日付) = True
                        GoTo NEX1
                    End If

                    is無効日付(ye日付) = Me.クライアントForm.dateカレンダー._My選択日リスト(ye日付)

NEX1:
                Next
            Else
                For ye日付 As Integer = 1 To d日付関係.日付D_Int(Me.請求_利用者情報.請求年月_月末)
                    is無効日付(ye日付) = True
                Next
            End If

            ' The calendar's lists are reassigned only when some day differs in either the disabled
            ' list or the selected list. This spares a redraw when they already match.
            For i As Integer = 1 To 31

                If Me.クライアントForm.dateカレンダー._My無効日付リスト Is Nothing = False AndAlso Me.クライアントForm.dateカレンダー._My無効日付リスト(i) = is無効日付(i) AndAlso Me.クライアントForm.dateカレンダー._My選択日リスト Is Nothing = False AndAlso Me.クライアントForm.dateカレンダー._My選択日リスト(i) = Me.m提供票日付リスト(i) Then

                Else

                    Me.クライアントForm.dateカレンダー._My無効日付リスト = is無効日付
                    Me.クライアントForm.dateカレンダー._Myデフォルト年月 = 請求_利用者情報.請求年月_月初
                    Me.クライアントForm.dateカレンダー._My選択日リスト = Me.m提供票日付リスト
                    Exit For
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Copies the clicked selection into m提供票日付リスト before the base handler runs, then recalculates
    ''' unless the guard is set. mIsカレンダーClick is True for the whole call and reset at the end.
    ''' </summary>
    Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)

        mIsカレンダーClick = True

        Array.Copy(dayList, Me.m提供票日付リスト, dayList.Length)

        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)

        If Me.mIsScreen2Dataの処理中 = False Then
            Me.InvokeScreen2Data()
        End If
        mIsカレンダーClick = False

    End Sub


#Region "週間での初期処理"

#End Region

    ''' <summary>
    ''' Starts as True so that events raised during construction and initial load are ignored until
    ''' 初期表示処理 clears it. Methods that set controls save the old value, set it True, and restore it
    ''' afterwards, so nested calls keep the outer state.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True


    Private mIsサービス種別固定フラグ As Boolean = False

    Private m元のサービス種別 As en.訪問看護_定期巡回用サービス種別

#Region "事業所情報デフォルト設定のための項目"

    ''' <summary>
    ''' Key of the office chosen on screen. The default loaders match existing schedules against it.
    ''' </summary>
    Private m選択済み_FK_事業所 As String
    Private m施設区分 As String
    ''' <summary>
    ''' Special-management class saved when an office is loaded or chosen. クライアントForm_Value_Changed
    ''' restores the radios from it: 2 selects Ⅰ and 3 selects Ⅱ.
    ''' </summary>
    Private m特別管理加算区分_設定済み値 As String

    ''' <summary>
    ''' Office default strings for the billing month. Emergency is kept only when its value converts
    ''' to exactly 2, and the warning checks its first character against "2". Special management
    ''' needs a value of 2 or more, and a value of 1 warns.
    ''' </summary>
    Private m緊急時訪問看護加算_デフォルト値 As String
    Private m特別管理体制_デフォルト値 As String
    Private m市町村独自加算_デフォルト値 As String

#End Region

    ''' <summary>
    ''' Markers naming the control that raised the current change. InvokeScreen2Data reconciles the
    ''' emergency or special-management month slot only while the matching marker is set.
    ''' クライアントForm_Value_Changed clears all four before and after each pass.
    ''' </summary>
    Private mCtl_chk緊急時加算 As Control
    Private mCtl_chk特別管理加算 As Control
    Private mCtl_chk退院時共同 As Control
    Private mCtl_chkターミナル As Control


    ''' <summary>
    ''' Finds the first monthly and the first weekly schedule with this service type and the chosen
    ''' office. In weekly mode a weekly match is preferred over a monthly one; in monthly mode only
    ''' a monthly match is used. The match supplies the collaboration default and 初回加算. With no
    ''' match, nothing changes.
    ''' </summary>
    Private Sub s_set介護職員連携強化加算_デフォルト値()

        Dim uni = Me.請求_利用者情報._p予定または実績_月単位情報DBデータ
        Dim dbJis = Me.請求_利用者情報._p予定または実績_月間DBデータ_リスト

        Dim jji = mCashManager.Get_サービス事業所情報_PK_Key(Me.m選択済み_FK_事業所)

        Dim sc = DirectCast(mData.スケジュールデータ, c月間スケジュール13_訪問看護_定期巡回)

        Dim dbJiGet As c月間DB_データ = Nothing
        For Each sa In dbJis
            If Me.mData.スケジュールデータ.intサービス種類 = sa.Intサービス種類 AndAlso Me.m選択済み_FK_事業所 = sa.FK_サービス事業所 Then
                dbJiGet = sa
                Exit For
            End If
        Next

        Dim dbsGet週間スケジュール As c週間DB_データ = Nothing
        For Each s In Me.請求_利用者情報.DB週間プラン_リスト
            If s.Intサービス種類 = Me.mData.スケジュールデータ.intサービス種類 AndAlso Me.m選択済み_FK_事業所 = s.FK_サービス事業所 Then
                dbsGet週間スケジュール = s
                Exit For
            End If
        Next

        With Me.クライアントForm


            If Me.データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                If dbsGet週間スケジュール Is Nothing = False Then

                    Me.mData.s_Set月単位加算のデフォルト値_週間スケジュールリストから(sc.FK_事業所, c吹き出し_データ_共通.en加算_定義名.種類13_介護職員連携強化加算, .chk看護介護職員連携加算, .date出席日)
                    Me.s_set既存スケジュールから_デフォルトセットする加算(dbsGet週間スケジュール)

                ElseIf dbJiGet Is Nothing = False Then
                    Me.mData.s_Set月単位加算のデフォルト値_月間スケジュールリストから(sc.FK_事業所, c吹き出し_データ_共通.en加算_定義名.種類13_介護職員連携強化加算, .chk看護介護職員連携加算, .date出席日)
                    Me.s_set既存スケジュールから_デフォルトセットする加算(dbJiGet)
                End If
            Else
                '月間
                If dbJiGet Is Nothing = False Then
                    Me.mData.s_Set月単位加算のデフォルト値_月間スケジュールリストから(sc.FK_事業所, c吹き出し_データ_共通.en加算_定義名.種類13_介護職員連携強化加算, .chk看護介護職員連携加算, .date出席日)
                    Me.s_set既存スケジュールから_デフォルトセットする加算(dbJiGet)

                End If

            End If
        End With
    End Sub

    ''' <summary>
    ''' Sets 初回加算 from an existing monthly schedule with the guard and the message-suppression flag
    ''' on, so the tick neither recalculates nor shows messages. The previous guard value is
    ''' restored, so a guarded caller stays guarded.
    ''' </summary>
    Private Sub s_set既存スケジュールから_デフォルトセットする加算(ByVal i月間スケジュール As c月間DB_データ)

        Dim oBefore As Boolean = Me.mIsScreen2Dataの処理中
        Me.mIsScreen2Dataの処理中 = True

        Me.s_set共通コントロール_メッセージ抑止フラグ(True)

        With i月間スケジュール

            cVal.ToCheckBox_あり(Me.クライアントForm.chk初回加算, .対象_13_初回加算)

        End With


        Me.s_set共通コントロール_メッセージ抑止フラグ(False)
        Me.mIsScreen2Dataの処理中 = oBefore

    End Sub


    ''' <summary>
    ''' Same steps as the monthly overload, for a weekly schedule.
    ''' </summary>
    Private Sub s_set既存スケジュールから_デフォルトセットする加算(ByVal i週間スケジュール As c週間DB_データ)

        Dim oBefore As Boolean = Me.mIsScreen2Dataの処理中
        Me.mIsScreen2Dataの処理中 = True

        Me.s_set共通コントロール_メッセージ抑止フラグ(True)


        With i週間スケジュール

            cVal.ToCheckBox_あり(Me.クライアントForm.chk初回加算, .対象_13_初回加算)

        End With


        Me.s_set共通コントロール_メッセージ抑止フラグ(False)
        Me.mIsScreen2Dataの処理中 = oBefore

    End Sub

    ''' <summary>
    ''' In weekly mode the guidance controls are disabled. In monthly mode, each visit slot with a
    ''' service type above 0 and an office key ticks its box and loads its date. If either visit box
    ''' is ticked, the main box is ticked unless 初回加算 is. Slots that are not set leave their boxes
    ''' unchanged. The tooltip is refreshed in both modes.
    ''' </summary>
    Private Sub s_set退院時共同指導加算_デフォルト値()

        Dim sc = DirectCast(mData.介護保険情報_スケジュールデータ, c介護保険_13訪問看護_定期巡回)

        With Me.クライアントForm

            If Me.データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                .chk退院時共同指導加算.Enabled = False
                .zBase退院時共同指導加算_回数など.Enabled = False

            Else
                Dim oBefore As Boolean = Me.mIsScreen2Dataの処理中
                Me.mIsScreen2Dataの処理中 = True

                If 0 < sc._p13看護系_退院時共同指導加算_月単位情報_サービス種類1 AndAlso String.Empty <> sc._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1 Then
                    .chk退院時共同指導加算_1回目.Checked = True
                    .date退院時共同指導加算1回目_指導日._My日付 = sc._p13看護系_退院時共同指導加算_月単位情報_指導日1
                End If

                If 0 < sc._p13看護系_退院時共同指導加算_月単位情報_サービス種類2 AndAlso String.Empty <> sc._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2 Then
                    .chk退院時共同指導加算_2回目.Checked = True
                    .date退院時共同指導加算2回目_指導日._My日付 = sc._p13看護系_退院時共同指導加算_月単位情報_指導日2
                End If

                If .chk退院時共同指導加算_1回目.Checked OrElse .chk退院時共同指導加算_2回目.Checked Then
                    .chk退院時共同指導加算.Checked = Not .chk初回加算.Checked
                End If

                Me.mIsScreen2Dataの処理中 = oBefore

            End If
            Me.s_set退院時共同指導加算_ツールチップ()

        End With

    End Sub

    ''' <summary>
    ''' Builds a two-line tooltip for the guidance checkbox, one line per visit, joined with CR LF.
    ''' A slot with no office shows "- 指定なし -". Otherwise the line starts with ●自社● when the slot's
    ''' office equals the mCashManager office for that slot's service type, or ○他社○ when it does
    ''' not, followed by the office's name and the numbered service type name.
    ''' </summary>
    Private Sub s_set退院時共同指導加算_ツールチップ()

        Dim sc = DirectCast(Me.mData.スケジュールデータ, c月間スケジュール13_訪問看護_定期巡回)
        Dim sc13_生本体 = sc.介護保険情報_13訪問看護_定期巡回

        With Me.クライアントForm

            Dim intサービス種類1回目 As Integer = sc13_生本体._p13看護系_退院時共同指導加算_月単位情報_サービス種類1
            Dim Str事業所FK1回目 As String = sc13_生本体._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1
            Dim intサービス種類2回目 As Integer = sc13_生本体._p13看護系_退院時共同指導加算_月単位情報_サービス種類2
            Dim Str事業所FK2回目 As String = sc13_生本体._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2


            Dim Str As String = ""
            Str &= "《１回目》"
            If Str事業所FK1回目 = "" Then
                Str &= "- 指定なし -"
            Else
                Str &= IIf(mCashManager.認証適用後のサービス種類別自社FK_事業所List(intサービス種類1回目) = Str事業所FK1回目, "●自社●", "○他社○")
                Str &= " " & mCashManager.Get_サービス事業所情報_PK_Key(Str事業所FK1回目).GetKobetuMeisyo(intサービス種類1回目)

                Str &= " 【" & c請求_基本.Getサービス種類名称(intサービス種類1回目, en.Getサービス種類名称_オプション.番号つき) & "】"
            End If

            Str &= Chr(13) & Chr(10)

            Str &= "《２回目》"
            If Str事業所FK2回目 = "" Then
                Str &= "- 指定なし -"
            Else
                Str &= IIf(mCashManager.認証適用後のサービス種類別自社FK_事業所List(intサービス種類2回目) = Str事業所FK2回目, "●自社●", "○他社○")
                Str &= " " & mCashManager.Get_サービス事業所情報_PK_Key(Str事業所FK2回目).GetKobetuMeisyo(intサービス種類2回目)

                Str &= " 【" & c請求_基本.Getサービス種類名称(intサービス種類2回目, en.Getサービス種類名称_オプション.番号つき) & "】"
            End If
            .ToolTip1.SetToolTip(.chk退院時共同指導加算, Str)


        End With

    End Sub

    ''' <summary>
    ''' Sets enable states. The class radios follow the special-management box, the death date
    ''' follows terminal care, and the attendance date follows the collaboration box. CheckBox2 can
    ''' be used only in monthly mode with an office chosen. While CheckBox2 is ticked, base介護 is
    ''' disabled and both times are blanked with the guard on, so the blanking does not trigger
    ''' recalculation.
    ''' </summary>
    Private Sub s_setコントロール有効_無効()

        Dim sc = DirectCast(Me.mData.スケジュールデータ, c月間スケジュール13_訪問看護_定期巡回)

        Dim oBefore As Boolean

        With Me.クライアントForm

            .base介護.Enabled = True
            .rdo特別管理加算Ⅰ.Enabled = .chk特別管理加算.Checked
            .rdo特別管理加算Ⅱ.Enabled = .chk特別管理加算.Checked
            .date死亡日.Enabled = .chkターミナルケア.Checked
            .date出席日.Enabled = .chk看護介護職員連携加算.Checked

            If Me.データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                .CheckBox2.Enabled = False
            Else
                .CheckBox2.Enabled = True
            End If
            If String.Empty = sc.FK_事業所 Then .CheckBox2.Enabled = False


            If .CheckBox2.Checked Then
                .base介護.Enabled = False
                oBefore = Me.mIsScreen2Dataの処理中
                Me.mIsScreen2Dataの処理中 = True

                Me.画面_text開始時間.Text = ""
                Me.画面_text終了時間.Text = ""
                Me.mIsScreen2Dataの処理中 = oBefore

            End If
        End With



    End Sub

    Private Sub chk退院時共同指導加算_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs)

        Dim ctl As Control = CType(sender, Control)
        ctl.Focus()

    End Sub

    ''' <summary>
    ''' Refuses a clicked office that is not flagged for linkage with 定期巡回. isCancel is set before
    ''' the base handler runs, and the base handler receives the flag ByRef.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)


        Dim CLicking事業所 As cCashJigyosyo

        CLicking事業所 = mCashManager.Get_サービス事業所情報_PK_Key(m事業所リスト.GetClickingされようとしている事業所Key値())

        If CLicking事業所.詳細_訪問看護_施設区分_定期巡回随時訪問介護看護事業所と連携 Then
        Else
            MsgBox("クリックした事業所は「訪問看護(定期巡回)」をスケジュールできません。")
            isCancel = True
        End If


        MyBase.カテゴリ別共通リスト_Clicking(isCancel)

    End Sub


#Region "減算サービス種別と親の加算の同時クリック"

    ''' <summary>
    ''' Records the current add-on controls together with the record's month-level office keys for
    ''' emergency, special management and both guidance visits.
    ''' </summary>
    Private Sub s_save減算行クリックのための吹き出し加算情報(ByVal i介護保険情報 As c介護保険_00基本)

        With Me.クライアントForm

            Me.m減算行クリック時のデフォルト値_初回加算 = .chk初回加算.Checked

            Me.m減算行クリック時のデフォルト値_緊急時加算 = .chk緊急時訪問加算.Checked
            Me.m減算行クリック時のデフォルト値_緊急時加算_FK事業所 = i介護保険情報._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所
            Me.m減算行クリック時のデフォルト値_特別管理加算 = .chk特別管理加算.Checked
            Me.m減算行クリック時のデフォルト値_特別管理加算Ⅰ = .rdo特別管理加算Ⅰ.Checked
            Me.m減算行クリック時のデフォルト値_特別管理加算Ⅱ = .rdo特別管理加算Ⅱ.Checked

            Me.m減算行クリック時のデフォルト値_特別管理加算_FK事業所 = i介護保険情報._p13看護系_特別管理加算_月単位情報_FK_事業所

            Me.m減算行クリック時のデフォルト値_退院時共同指導加算 = .chk退院時共同指導加算.Checked
            Me.m減算行クリック時のデフォルト値_退院時共同指導加算1 = .chk退院時共同指導加算_1回目.Checked
            Me.m減算行クリック時のデフォルト値_退院時共同指導加算_FK事業所1 = i介護保険情報._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1
            Me.m減算行クリック時のデフォルト値_退院時共同指導加算_指導日1 = .date退院時共同指導加算1回目_指導日._My日付

            Me.m減算行クリック時のデフォルト値_退院時共同指導加算2 = .chk退院時共同指導加算_2回目.Checked
            Me.m減算行クリック時のデフォルト値_退院時共同指導加算_FK事業所2 = i介護保険情報._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2
            Me.m減算行クリック時のデフォルト値_退院時共同指導加算_指導日2 = .date退院時共同指導加算2回目_指導日._My日付

            Me.m減算行クリック時のデフォルト値_介護連携強化加算 = .chk看護介護職員連携加算.Checked
            Me.m減算行クリック時のデフォルト値_介護連携強化加算_出席日 = .date出席日._My日付
            Me.m減算行クリック時のデフォルト値_ターミナルケア加算 = .chkターミナルケア.Checked
            Me.m減算行クリック時のデフォルト値_ターミナルケア加算_死亡日 = .date死亡日._My日付

            Me.m減算行クリック時のデフォルト値_サービス提供体制加算 = .chkサービス提供体制強化加算.Checked
            Me.m減算行クリック時のデフォルト値_中山間事業所加算 = Me.画面_中山間地域事業所.Checked
            Me.m減算行クリック時のデフォルト値_中山間利用者加算 = Me.画面_中山間地域利用者.Checked

        End With

    End Sub

    ''' <summary>
    ''' Restores the snapshot with the guard on. Slot keys are written back only for ticked add-ons
    ''' and emptied otherwise, and an unticked special management also clears the class. Visit boxes
    ''' and dates are restored only when the main guidance box is ticked. The terminal-care slot key
    ''' is not changed here.
    ''' </summary>
    Private Sub s_show減算行クリック後の加算情報(ByVal i介護保険情報 As c介護保険_00基本)

        Dim ofBefore As Boolean
        With Me.クライアントForm

            ofBefore = Me.mIsScreen2Dataの処理中
            Me.mIsScreen2Dataの処理中 = True

            .chk初回加算.Checked = Me.m減算行クリック時のデフォルト値_初回加算
            .chk看護介護職員連携加算.Checked = Me.m減算行クリック時のデフォルト値_介護連携強化加算
            .date出席日._My日付 = Me.m減算行クリック時のデフォルト値_介護連携強化加算_出席日

            .chk緊急時訪問加算.Checked = Me.m減算行クリック時のデフォルト値_緊急時加算


            .chk特別管理加算.Checked = Me.m減算行クリック時のデフォルト値_特別管理加算
            .rdo特別管理加算Ⅰ.Checked = Me.m減算行クリック時のデフォルト値_特別管理加算Ⅰ
            .rdo特別管理加算Ⅱ.Checked = Me.m減算行クリック時のデフォルト値_特別管理加算Ⅱ

            .chkターミナルケア.Checked = Me.m減算行クリック時のデフォルト値_ターミナルケア加算

            .date死亡日._My日付 = Me.m減算行クリック時のデフォルト値_ターミナルケア加算_死亡日

            .chk退院時共同指導加算.Checked = Me.m減算行クリック時のデフォルト値_退院時共同指導加算

            If .chk緊急時訪問加算.Checked Then
                i介護保険情報._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 = Me.m減算行クリック時のデフォルト値_緊急時加算_FK事業所
            Else
                i介護保険情報._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 = ""
            End If

            If .chk特別管理加算.Checked Then
                i介護保険情報._p13看護系_特別管理加算_月単位情報_FK_事業所 = Me.m減算行クリック時のデフォルト値_特別管理加算_FK事業所
            Else
                i介護保険情報._p13看護系_特別管理加算_月単位情報_FK_事業所 = ""
                i介護保険情報._p13看護系_特別管理加算_区分 = ""
            End If


            If .chk退院時共同指導加算.Checked Then
                i介護保険情報._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1 = Me.m減算行クリック時のデフォルト値_退院時共同指導加算_FK事業所1

                .chk退院時共同指導加算_1回目.Checked = Me.m減算行クリック時のデフォルト値_退院時共同指導加算1
                .date退院時共同指導加算1回目_指導日._My日付 = Me.m減算行クリック時のデフォルト値_退院時共同指導加算_指導日1

                i介護保険情報._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2 = Me.m減算行クリック時のデフォルト値_退院時共同指導加算_FK事業所2

                .chk退院時共同指導加算_2回目.Checked = Me.m減算行クリック時のデフォルト値_退院時共同指導加算2
                .date退院時共同指導加算2回目_指導日._My日付 = Me.m減算行クリック時のデフォルト値_退院時共同指導加算_指導日2

            Else
                i介護保険情報._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1 = ""
                i介護保険情報._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2 = ""

            End If
            .chkサービス提供体制強化加算.Checked = Me.m減算行クリック時のデフォルト値_サービス提供体制加算

            Me.画面_中山間地域事業所.Checked = Me.m減算行クリック時のデフォルト値_中山間事業所加算
            Me.画面_中山間地域利用者.Checked = Me.m減算行クリック時のデフォルト値_中山間利用者加算


            Me.mIsScreen2Dataの処理中 = ofBefore

        End With

    End Sub

#End Region
    ''' <summary>
    ''' Loads add-on defaults from the first non-medical monthly schedule with this service type and
    ''' the chosen office, using the user's month record. With no such schedule, it fills in the
    ''' terminal-care button office only when that key is empty and terminal care is ticked, then
    ''' returns.
    ''' </summary>
    Private Sub s_set看護系加算のデフォルト設定()

        Dim uni = Me.請求_利用者情報._p予定または実績_月単位情報DBデータ
        Dim dbJis = Me.請求_利用者情報._p予定または実績_月間DBデータ_リスト


        Dim dbJiGet As c月間DB_データ = Nothing

        For Each sa In dbJis
            If Me.mData.スケジュールデータ.intサービス種類 = sa.Intサービス種類 AndAlso sa.Is医療訪問看護スケジュール = False AndAlso Me.m選択済み_FK_事業所 = sa.FK_サービス事業所 Then
                dbJiGet = sa
                Exit For
            End If
        Next


        If dbJiGet Is Nothing Then
            '同一サービス種類で、他の事業所を認証した場合、初回加算から算定した場合を救う

            Dim sc本体 = DirectCast(mData.介護保険情報_スケジュールデータ, c介護保険_13訪問看護_定期巡回)
            If sc本体._p13看護系_ターミナルケア加算_ボタンから算定した_FK_事業所 = "" AndAlso Me.クライアントForm.chkターミナルケア.Checked Then
                sc本体._p13看護系_ターミナルケア加算_ボタンから算定した_FK_事業所 = sc本体.dbFK_サービス事業所
            End If


            Exit Sub
        End If

        Dim sc = DirectCast(Me.mData.介護保険情報_スケジュールデータ, c介護保険_13訪問看護_定期巡回)

        With Me.クライアントForm

            Dim oBefore As Boolean = Me.mIsScreen2Dataの処理中
            Me.mIsScreen2Dataの処理中 = True


            ' The guidance add-on follows the month record unless 初回加算 is ticked. Each visit box
            ' is ticked when the month record has an office key for that visit.
            .chk退院時共同指導加算.Checked = Not .chk初回加算.Checked AndAlso Me.請求_利用者情報._p予定または実績_月単位情報DBデータ._pIs退院時共同指導加算を算定中
            .chk退院時共同指導加算_1回目.Checked = Not (String.Empty = uni._p退院時共同指導加算_FK_事業所_1回目)
            .date退院時共同指導加算1回目_指導日._My日付 = uni.対象_XX_退院時共同指導加算_摘要_指導日_1回目

            .chk退院時共同指導加算_2回目.Checked = Not (String.Empty = uni._p退院時共同指導加算_FK_事業所_2回目)
            .date退院時共同指導加算2回目_指導日._My日付 = uni.対象_XX_退院時共同指導加算_摘要_指導日_2回目

            '特別管理

            .chk特別管理加算.Checked = If(String.Empty = uni.対象_13_特別管理 OrElse Not (0 < InStr(uni.対象_13_特別管理, dbJiGet.FK_サービス事業所)), 0, 1)

            ' Class codes 2 and 3 select Ⅰ and Ⅱ; any other value leaves both radios clear.
            .rdo特別管理加算Ⅰ.Checked = 2 = ToInt(uni.対象_13_特別管理加算区分, False)
            .rdo特別管理加算Ⅱ.Checked = 3 = ToInt(uni.対象_13_特別管理加算区分, False)

            If .chk特別管理加算.Checked Then
                ' The slot office and class are copied into the record only when the
                ' contains-match above ticked the box.
                sc._p13看護系_特別管理加算_月単位情報_FK_事業所 = dbJiGet.FK_サービス事業所
                sc._p13看護系_特別管理加算_区分 = uni.対象_13_特別管理加算区分
            End If

            '緊急時
            .chk緊急時訪問加算.Checked = If(String.Empty = uni.対象_13_緊急時訪問 OrElse Not (0 < InStr(uni.対象_13_緊急時訪問, dbJiGet.FK_サービス事業所)), 0, 1)
            If .chk緊急時訪問加算.Checked Then
                sc._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 = dbJiGet.FK_サービス事業所
            End If


            ' Qualifier codes 0, 1 and 2 map to combo indexes 1, 2 and 3. An empty or other value
            ' leaves no selection (-1).
            .cmb資格者区分.SelectedIndex = -1
            If String.Empty = dbJiGet.対象_13_資格者区分 Then
            ElseIf 0 = ToInt(dbJiGet.対象_13_資格者区分, False) Then
                .cmb資格者区分.SelectedIndex = 1
            ElseIf 1 = ToInt(dbJiGet.対象_13_資格者区分, False) Then
                .cmb資格者区分.SelectedIndex = 2
            ElseIf 2 = ToInt(dbJiGet.対象_13_資格者区分, False) Then
                .cmb資格者区分.SelectedIndex = 3
            End If

            ' Terminal care needs an exact match with the chosen office, unlike the contains-match
            ' used for special management and emergency.
            .chkターミナルケア.Checked = If(String.Empty = uni.対象_13_ターミナル OrElse Not uni.対象_13_ターミナル = Me.m選択済み_FK_事業所, 0, 1)
            If .chkターミナルケア.Checked Then
                .date死亡日._My日付 = uni.ターミナルケア_摘要_死亡日
            Else
                .date死亡日._My日付 = Nothing
            End If

            Me.mIsScreen2Dataの処理中 = oBefore

        End With

    End Sub

    '減算サービスのチェック時では呼ぶことができない
    Private Sub s_set初回加算のデフォルト設定()

        ' Ticks 初回加算 when a monthly schedule with service type 13 and the chosen office has a
        ' value converting to 2, and stops at the first such schedule; it never unticks. It runs
        ' without setting the guard, so when the guard is clear the tick raises
        ' クライアントForm_Value_Changed, which applies the 初回/guidance exclusion.
        Dim dbJis = Me.請求_利用者情報._p予定または実績_月間DBデータ_リスト

        For Each sa In dbJis
            If 13 = sa.Intサービス種類 AndAlso Me.m選択済み_FK_事業所 = sa.FK_サービス事業所 Then

                If 2 = ToInt(sa.対象_13_初回加算, False) Then
                    Me.クライアントForm.chk初回加算.Checked = True
                    Exit Sub
                End If
            End If
        Next

    End Sub

End Class
