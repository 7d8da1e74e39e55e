' Drives a popup dialog for editing one schedule entry of type c月間スケジュール61_予防訪問介護, in either
' weekly or monthly mode. The constructor creates the form, makes it the current Run.クライアントForm,
' wires its events and wraps the schedule in mData. Every control change funnels into
' InvokeScreen2Data, which copies the control values onto the schedule object and then either
' shows a public-expense warning or rebuilds the schedule and its unit count. mIsScreen2Dataの処理中
' starts True so events fired during setup are ignored, and it is first cleared by 初期表示処理.
' btnOK_Click_Extra writes the forced-monthly decision back to the user's monthly data.
Option Strict Off
Option Explicit On

Public Class c吹き出し_月間_61_予防訪問介護
    Inherits c吹き出し_画面_共通

    ''' <summary>
    ''' Declared WithEvents, but the control events are attached explicitly by AddHandler_Sub from
    ''' the constructor.
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_61_予防訪問介護
    Public mData As c吹き出し_データ_共通
    ''' <summary>
    ''' 32 slots; the constructor fills indexes 1 to 31 from the insurance information, and index 0
    ''' is never assigned. Createサービス種類別スケジュール reads it with an index derived from the service start
    ''' date.
    ''' </summary>
    Private m要介護度リスト(31) As String
    ''' <summary>
    ''' Allocated by the constructor as indexes 0 to 31, all False unless the caller supplies a
    ''' list.
    ''' </summary>
    Private m提供票日付リスト() As Boolean
    Private m初回加算事業所リスト As List(Of String)
    ''' <summary>
    ''' Starts True so CheckedChanged and similar events raised while the form is built and first
    ''' filled do nothing. It also guards InvokeScreen2Data against re-entry when that method itself
    ''' checks a radio button.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True
    ''' <summary>
    ''' True only while 初期表示処理 runs from クライアントForm_Myプログラム開始; it suppresses the forced-monthly
    ''' question.
    ''' </summary>
    Private mIs初期表示処理中 As Boolean
    ''' <summary>
    ''' In monthly mode it is loaded from the user's monthly data, set True when monthly billing is
    ''' kept for a mid-month change, and set False whenever 日割り is chosen. btnOK_Click_Extra saves
    ''' it back.
    ''' </summary>
    Private mIs強制で月単位の算定 As Boolean

    Public Sub New(ByRef iスケジュールデータ As c月間スケジュール61_予防訪問介護,
                   ByRef riyosyaInf As c請求_利用者情報,
                   ByRef i提供票_日付リスト() As Boolean,
                   ByVal i初回加算事業所リスト As List(Of String),
                   ByVal i中山間地域事業所リスト As List(Of String),
                   ByVal i中山間地域利用者リスト As List(Of String),
                   ByVal iスケジュール内全事業所リスト As List(Of String),
                   Optional ByVal i月間スケジュール_リスト As List(Of c月間DB_データ) = Nothing,
                   Optional ByVal i週間スケジュール_リスト As List(Of c週間DB_データ) = Nothing)

        '事業所には4種類のコード　1.訪問介護 2.訪問看護、3.訪問リハビリテーション 4.訪問入浴介護のコードが振られている
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)


        クライアントForm = New f吹き出し_61_予防訪問介護()
        ' Keeps the previous Run.クライアントForm before the next line replaces it; reversing the two
        ' lines would lose it.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        ' Handlers are attached before any control is filled, so they rely on mIsScreen2Dataの処理中
        ' still being True.
        AddHandler_Sub()

        mData = New c吹き出し_データ_共通(MyBase.CreateControlList, _
                                            riyosyaInf, _
                                            iスケジュールデータ, _
                                            Nothing)
        '----週間用:開始 2011/12/05 一覧の遡って変更をした場合に、その時点のスケジュール　と　月間の１スケジュール内の日付が異なった場合の対応
        If Not i月間スケジュール_リスト Is Nothing Then
            ' Each optional list replaces the one in mData only when the caller passes it.
            mData._月間スケジュール_リスト = i月間スケジュール_リスト
        End If
        '----週間用:終了 2011/12/05 一覧の遡って変更をした場合に、その時点のスケジュール　と　月間の１スケジュール内の日付が異なった場合の対応

        '----週間用:開始 2011/12/05 一覧の遡って変更をした場合に、その時点のスケジュール　と　月間の１スケジュール内の日付が異なった場合の対応
        If Not i週間スケジュール_リスト Is Nothing Then
            mData._週間スケジュール_リスト = i週間スケジュール_リスト
        End If
        '----週間用:終了 2011/12/05 一覧の遡って変更をした場合に、その時点のスケジュール　と　月間の１スケジュール内の日付が異なった場合の対応

        m初回加算事業所リスト = i初回加算事業所リスト

        チェック用中山間地域事業所リスト = i中山間地域事業所リスト
        チェック用中山間地域利用者リスト = i中山間地域利用者リスト
        チェック用スケジュール内全事業所リスト = iスケジュール内全事業所リスト

        ' The caller's array is read at indexes 1 to 31, so it needs at least 32 elements.
        m提供票日付リスト = New Boolean(31) {}
        If Not (i提供票_日付リスト Is Nothing) Then
            クライアントForm.dateカレンダー.Enabled = False
            For i As Integer = 1 To 31
                m提供票日付リスト(i) = i提供票_日付リスト(i)
            Next
        End If

        '要介護度リスト
        For i As Integer = 1 To 31
            ' Copies day-by-day care levels for days 1 to 31; the source list must have an index
            ' 31.
            m要介護度リスト(i) = riyosyaInf.保険証情報.要介護リスト(i)
        Next i

    End Sub

#Region "基底クラス実装"


#Region "【画面項目】"
    ''' <summary>
    ''' These overrides map the base class's abstract screen items to this form's concrete controls,
    ''' so the shared base logic can drive this form.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_base背景() As PictureBox
        Get
            Return クライアントForm.base背景
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_picタイトル As PictureBox
        Get
            Return Me.クライアントForm.picタイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblサービス種類タイトル As Label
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
    Public Overrides ReadOnly Property 画面_lbl時間間隔 As Label
        Get
            Return Me.クライアントForm.lblDuration
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl開始日 As My3Dパネル
        Get
            ' No panel is supplied for this item, so callers receive Nothing.
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl終了日 As My3Dパネル
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblMsg As Label
        Get
            Return Me.クライアントForm.lblMsg
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl単位数 As Label
        Get
            Return Me.クライアントForm.lbl単位数
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl事業所名称 As Label
        Get
            Return Me.クライアントForm.lbl事業所名称
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_OK_ボタン As Button
        Get
            Return Me.クライアントForm.btnOK
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Cancel_ボタン As Button
        Get
            Return Me.クライアントForm.btnCancel
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_削除_ボタン As Button
        Get
            Return Me.クライアントForm.btn削除
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ツールチップ As ToolTip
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

    Public Overrides ReadOnly Property 画面_cmb日割_開始日 As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmb日割_開始日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_cmb日割_終了日 As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmb日割_終了日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl日割_期間 As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lbl日割り期間
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_中山間地域事業所 As System.Windows.Forms.CheckBox
        Get
            ' CheckBox3, Panel2 and CheckBox4 are the form's generic control names for these
            ' items.
            Return Me.クライアントForm.CheckBox3
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_事業所提供地域 As Panel
        Get
            Return Me.クライアントForm.Panel2
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_中山間地域利用者 As System.Windows.Forms.CheckBox
        Get
            Return Me.クライアントForm.CheckBox4
        End Get
    End Property
    '----処遇改善加算:開始 2013/11/01追加
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_なし As System.Windows.Forms.RadioButton
        Get
            ' RadioButton1 to RadioButton4 stand for none, Ⅰ, Ⅱ and Ⅲ in that order.
            Return Me.クライアントForm.RadioButton1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅰ As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton2
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅱ As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton3
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅲ As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton4
        End Get
    End Property
    '----処遇改善加算:終了 2013/11/01追加
    Public Overrides ReadOnly Property 画面_同一建物居住減算 As System.Windows.Forms.CheckBox
        Get
            Return Me.クライアントForm.CheckBox5
        End Get
    End Property
#End Region
    Public Overrides ReadOnly Property 週間データ用_曜日 As String
        Get
            ' The cast throws if mData holds a schedule of another type.
            Return CType(mData.スケジュールデータ, c月間スケジュール61_予防訪問介護).週間データ用_曜日
        End Get
    End Property

    ''' <summary>
    ''' Builds a fresh schedule for the given start and end, copying every setting from the current
    ''' schedule. It takes the care level for the start date's day index, and the two adjustments
    ''' from the base-class properties. mData is left unchanged; the caller receives the new object.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As c請求_基本
        Dim weekSch_Result As c月間スケジュール61_予防訪問介護
        weekSch_Result = Nothing

        Dim weekSch_元 = CType(mData.スケジュールデータ, c月間スケジュール61_予防訪問介護)

        '要介護度
        Dim str要介護度 As String = Me.m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))

        weekSch_Result = New c月間スケジュール61_予防訪問介護(fc.ToInt(weekSch_元.サービス種類, False), True, weekSch_元.更新キー, jjV2, mData.請求_利用者情報.公費リスト, _
                                                           str要介護度, _
                                                           サービス開始日時, サービス終了日時, _
                                                           weekSch_元.訪問介護費区分, _
                                                           weekSch_元.有無_初回加算, _
                                                           weekSch_元.Is日割タイプ, weekSch_元.日割_サービス開始日付, weekSch_元.日割_サービス終了日付, weekSch_元.日割_月間リスト, _
                                                           weekSch_元.Is中山間地域_事業所加算, weekSch_元.Is中山間地域_利用者加算, weekSch_元.有無_サービス提供責任者減算, _
                                                           weekSch_元.有無_生活機能向上連携加算, _
                                                           Me.加算_介護職員処遇改善加算, Me.加算_同一建物居住減算)
        Return weekSch_Result
    End Function

    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm

            ' Controls are set up before 初期表示処理, which reads and checks them.
            Call InitContorols()

            If Me.データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                Call InitControls_週間()
            Else
                .dateカレンダー.Visible = True
            End If

        End With

        ' The flag surrounds the initial fill so that checking radio給付単位_１ヶ月 cannot prompt the
        ' user.
        Me.mIs初期表示処理中 = True
        Call Me.初期表示処理()
        Me.mIs初期表示処理中 = False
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

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean

        '項目チェックは、項目クリック時に行っている

        Return True


    End Function
    ''' <summary>
    ''' Asserts the office data is present, replaces errItems with a new empty list, and returns
    ''' True.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        fc._Assert(Not iキャッシュ_データ Is Nothing, "プロパティ確認：事業所情報がNothing")

        errItems = New List(Of String)
        Dim isOK = True

        Dim errMsg As String = ""

        Dim weekSch_Mot = CType(mData.スケジュールデータ, c月間スケジュール61_予防訪問介護)

        With iキャッシュ_データ

        End With
        Return isOK
    End Function

    ''' <summary>
    ''' Fills the controls from the stored schedule in a fixed order while the guard is still True,
    ''' then clears the guard and runs one recalculation from the finished state.
    ''' </summary>
    Public Sub 初期表示処理()

        With クライアントForm

            '公費優先確認
            If Me.データ_週間or月間 = en.吹き出し_週間or月間.月間 Then
                ' Only monthly mode carries a stored forced-monthly flag; weekly mode always
                ' starts False.
                Me.mIs強制で月単位の算定 = Me.請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_61_有無_強制月単位
            Else
                Me.mIs強制で月単位の算定 = False
            End If

            Dim weekSch_Mot = CType(mData.スケジュールデータ, c月間スケジュール61_予防訪問介護)

            If "" <> weekSch_Mot.FK_事業所 Then
                '事業所情報選択後に提供地域判定しないと判定が正常に動作しないため、先にデフォルト値を設定する
                Dim cj2 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(weekSch_Mot.FK_事業所)
                ' The guard is still True here, so this call only records the office's
                ' responsible-staff default and then exits before touching any control.
                Me.クライアントForm_事業所選択後のデフォルト値を設定(cj2)
            End If

            ' Billing always starts as monthly; the CheckedChanged this fires is ignored because
            ' of the guard.
            .radio給付単位_１ヶ月.Checked = True

            ' Reads the second character of the stored class, matching the "(Ⅰ)"/"(Ⅱ)"/"(Ⅲ)"
            ' format InvokeScreen2Data writes; for example "(Ⅱ)" gives "Ⅱ" and checks radio 2. Any
            ' other value leaves all three radios unchanged.
            If "Ⅰ" = Mid(weekSch_Mot.訪問介護費区分, 2, 1) Then .radio訪問介護費区分_1.Checked = True
            If "Ⅱ" = Mid(weekSch_Mot.訪問介護費区分, 2, 1) Then .radio訪問介護費区分_2.Checked = True
            If "Ⅲ" = Mid(weekSch_Mot.訪問介護費区分, 2, 1) Then .radio訪問介護費区分_3.Checked = True

            .chk初回加算.Checked = Me.check初回加算_初期表示(weekSch_Mot.有無_初回加算, Me.m初回加算事業所リスト, weekSch_Mot.FK_事業所)
            ' The 生活機能向上連携 default is applied only when the schedule already has an office.
            If "" <> weekSch_Mot.FK_事業所 Then Call Me.s_set生活機能向上加算_デフォルト値()

            ' Checked only when fc.ToInt of the stored value returns 2.
            .CheckBox2.Checked = (2 = fc.ToInt(weekSch_Mot.有無_サービス提供責任者減算, False))

            Me.初期表示_共通(Me.m提供票日付リスト)

            ' Cleared only after every control is set, so the single InvokeScreen2Data call below
            ' computes from the complete screen.
            Me.mIsScreen2Dataの処理中 = False

            Me.InvokeScreen2Data()

        End With

        m事業所リスト.RefreshJigyosyoList()

        Return

    End Sub


    ''' <summary>
    ''' Copies the screen into the schedule object and then recalculates. It first gathers every
    ''' control value into local buffers, then writes them onto the schedule. Finally it checks the
    ''' public-expense rule: on a conflict it shows the message and blanks the units, otherwise it
    ''' replaces mData.スケジュールデータ with a rebuilt schedule. It always returns True.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean

        ' Checking radio給付単位_日割り further down raises its own event; this early return stops that
        ' nested call.
        If mIsScreen2Dataの処理中 Then Return True
        Me.mIsScreen2Dataの処理中 = True

        MyBase.InvokeScreen2Data()


        'スケジュール情報へ転送する
        Dim buff訪問介護費区分 As String = ""

        Dim buffスケジュール開始時間_str = ""
        Dim buffスケジュール終了時間_str = ""
        Dim buffIs日割タイプ As Boolean = False
        Dim buff日割_サービス開始日付 As Integer = 0
        Dim buff日割_サービス終了時間 As Integer = 0

        Dim weekSch_Mod = CType(mData.スケジュールデータ, c月間スケジュール61_予防訪問介護)

        ' "1.なし" is kept whenever the matching box is unchecked.
        Dim buff有無_初回加算_str As String = "1.なし"

        Dim buff有無_生活機能向上連携 As String = "1.なし"
        Dim buff有無_サービス提供責任者減算 As String = "1.なし"
        Dim buffサービスコード As String = ""


        With Me.クライアントForm
            .btnOK.Enabled = False

            If .radio給付単位_１ヶ月.Checked Then
                buffIs日割タイプ = False

                '月の途中で要介護度が変わる＆認定日以前、ならば
                If Me.請求_利用者情報.保険証情報.Is月途中_予防_予防 Then
                    ' The question is asked only when the user has focused the monthly radio
                    ' outside the initial display. Answering No switches to daily billing;
                    ' answering Yes, or receiving no prompt, keeps monthly billing and marks it as
                    ' forced in monthly mode.
                    If Me.クライアントForm.radio給付単位_１ヶ月.Focused _
                    AndAlso Me.mIs初期表示処理中 = False _
                    AndAlso MsgBox("強制で「月単位」算定しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.No Then
                        .radio給付単位_日割り.Checked = True
                        buffIs日割タイプ = True
                    Else
                        If Me.データ_週間or月間 = en.吹き出し_週間or月間.月間 Then
                            Me.mIs強制で月単位の算定 = True
                        End If
                    End If
                End If
            End If

            ' Also runs right after the No answer above, because that branch has just checked this
            ' radio.
            If .radio給付単位_日割り.Checked Then
                buffIs日割タイプ = True
                ' The combo box indexes are stored directly as the start and end day values.
                buff日割_サービス開始日付 = .cmb日割_開始日.SelectedIndex
                buff日割_サービス終了時間 = .cmb日割_終了日.SelectedIndex
                Me.mIs強制で月単位の算定 = False
            End If

            ' If no class radio is checked, the class stays an empty string.
            If .radio訪問介護費区分_1.Checked Then buff訪問介護費区分 = "(Ⅰ)"
            If .radio訪問介護費区分_2.Checked Then buff訪問介護費区分 = "(Ⅱ)"
            If .radio訪問介護費区分_3.Checked Then buff訪問介護費区分 = "(Ⅲ)"

            If .chk初回加算.Checked Then buff有無_初回加算_str = "2.あり"

            If .CheckBox1.Checked Then buff有無_生活機能向上連携 = "2.あり"
            If .CheckBox2.Checked Then buff有無_サービス提供責任者減算 = "2.あり"

            ' Times are copied only when they parse as dates; otherwise the empty string is kept.
            If IsDate(.time開始時間.Text) Then buffスケジュール開始時間_str = Me.画面_text開始時間.Text
            If IsDate(.time終了時間.Text) Then buffスケジュール終了時間_str = Me.画面_text終了時間.Text


        End With

        With weekSch_Mod

            '訪問介護費／日付指定

            .訪問介護費区分 = buff訪問介護費区分
            .Is日割タイプ = buffIs日割タイプ
            .日割_サービス開始日付 = buff日割_サービス開始日付
            .日割_サービス終了日付 = buff日割_サービス終了時間
            ' For example, start index 5 and end index 10 give 10 - 5 + 1 = 6 days, while start
            ' index 0 and end index 10 give 10, because the +1 applies only when the start is
            ' above 0.
            .日割_日数 = buff日割_サービス終了時間 - buff日割_サービス開始日付
            If buff日割_サービス開始日付 > 0 Then
                .日割_日数 += 1
            End If

            .有無_初回加算 = buff有無_初回加算_str '①該当期間に、同じ種類・事業所の過去サービス提供実績が無い　②前回の利用から２月以上の間隔有り（登録から少なくとも２月以上）    　215	初回加算_訪問介護【単位数】
            .有無_サービス提供責任者減算 = buff有無_サービス提供責任者減算
            .有無_生活機能向上連携加算 = buff有無_生活機能向上連携
            ' The service code is always reset to an empty string at this step.
            .サービスコード = buffサービスコード

        End With

        Dim chk公費メッセージ As String = ""


        ' Returns True when the public-expense situation and the billing type do not conflict.
        If c吹き出し_画面_共通.f_Check公費月途中と月額サービス(Me.請求_利用者情報, weekSch_Mod.Is日割タイプ, mData.スケジュールデータ.intサービス種類, "") Then
            '--->問題無し
        Else
            chk公費メッセージ = c吹き出し_画面_共通.f_Show公費が月途中と月額サービス_メッセージ(Me.請求_利用者情報)

        End If

        If Not chk公費メッセージ = "" Then
            ' On a conflict, the message is stored on the schedule and shown. The schedule is not
            ' rebuilt and the unit label is cleared.
            weekSch_Mod.ErrMsg = chk公費メッセージ
            With クライアントForm
                .lblMsg.Text = chk公費メッセージ
                .lbl単位数.Text = ""

                .picタイトル.Refresh()
            End With
        Else
            ' The rebuilt schedule replaces the object that was just edited.
            mData.スケジュールデータ = Me.クライアントForm_スケジュール再作成と単位数計算()
        End If

        Me.mIsScreen2Dataの処理中 = False
        Return True

    End Function

    ''' <summary>
    ''' The office's responsible-staff setting, captured on each office selection; the CheckBox2
    ''' handler compares against it.
    ''' </summary>
    Private mサービス提供責任者２級減算_デフォルト値 As String

    ''' <summary>
    '''【クライアントFormプロシージャ】事業所情報選択後のデフォルト値を設定する。
    ''' </summary>
    ''' <param name="jjV2"></param>
    ''' <remarks></remarks>
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
        ' Stored before the guard check so the value is available even during the initial display.
        mサービス提供責任者２級減算_デフォルト値 = jjV2.詳細_介護予防訪問介護_サービス提供責任者体制


        If mIsScreen2Dataの処理中 Then
            Exit Sub
        End If

        With クライアントForm

            Dim weekSch_Mod = CType(mData.スケジュールデータ, c月間スケジュール61_予防訪問介護)

            ' Re-evaluates the initial addition against the list for the newly selected office.
            .chk初回加算.Checked = check初回加算_事業所変更時(.chk初回加算.Checked, Me.m初回加算事業所リスト, weekSch_Mod.FK_事業所)
            Dim isDeb_CheckBox2Enabled As Boolean
            isDeb_CheckBox2Enabled = True
            ' Trace: when the PropIni setting is True, the flag stays True and CheckBox2 is
            ' disabled; when it is False, CheckBox2 is enabled.
            If Not PropIni.IsDebug_吹き出しで自社の事業所体制を無効にする Then
                isDeb_CheckBox2Enabled = False
            End If

            .CheckBox2.Enabled = Not isDeb_CheckBox2Enabled
            ' Resets the reduction to the new office's default, checked when that value converts
            ' to 2.
            .CheckBox2.Checked = (2 = fc.ToInt(mサービス提供責任者２級減算_デフォルト値, False))

            ' An existing check in CheckBox1 is kept; the default is applied only when it is
            ' unchecked.
            If Not Me.クライアントForm.CheckBox1.Checked Then s_set生活機能向上加算_デフォルト値()
        End With


    End Sub


    ''' <summary>
    ''' Handles both billing radios and CheckBox2. A radio raises one event when it becomes
    ''' unchecked and one when it becomes checked; the unchecked one is dropped so each switch is
    ''' processed once. CheckBox2 is not a RadioButton, so both its states pass through.
    ''' </summary>
    Private Sub クライアントForm_RadioButton_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If TypeOf sender Is RadioButton Then
            If Not CType(sender, RadioButton).Checked Then Exit Sub
        End If

        If mIsScreen2Dataの処理中 Then Exit Sub
        With クライアントForm

            'サービス提供責任者減算　/デフォルト値　<<-- 事業所のV2がデフォルト値
            If sender.Equals(.CheckBox2) Then
                ' Warns only when the user clears the reduction while the office default is 2 and
                ' an office is set; the change itself is still accepted.
                If Not .CheckBox2.Checked Then
                    If 2 = fc.ToInt(Me.mサービス提供責任者２級減算_デフォルト値, False) Then
                        If Not ("" = Me.mData.スケジュールデータ.FK_事業所) Then
                            ShowMsg("事業所情報の「サービス提供責任者体制(2.減算あり)」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If

        End With

        Call InvokeScreen2Data()
        ' Refreshes the office list after recalculation, because the billing choice may affect it.
        m事業所リスト.RefreshJigyosyoList()


    End Sub

    ''' <summary>
    ''' Handles the remaining controls; it only recalculates.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If mIsScreen2Dataの処理中 Then Exit Sub

        Call InvokeScreen2Data()
    End Sub


    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.radio給付単位_１ヶ月.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
        AddHandler クライアントForm.radio給付単位_日割り.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
        AddHandler クライアントForm.radio訪問介護費区分_1.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.radio訪問介護費区分_2.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.radio訪問介護費区分_3.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.cmb日割_開始日.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.cmb日割_終了日.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk初回加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.CheckBox1.CheckedChanged, AddressOf クライアントForm_Value_Changed
        ' CheckBox2 is routed to the radio handler so it receives the office-default warning.
        AddHandler クライアントForm.CheckBox2.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed

    End Sub

    ''' <summary>
    ''' 【クライアントFormプロシージャ】スタッフ各時間のChangeイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The base class handles the time change first; the recalculation then uses the updated
        ' times.
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If Me.mIsScreen2Dataの処理中 Then Exit Sub
        Call InvokeScreen2Data()

    End Sub

    Public Overrides Sub クライアントForm_Clickカレンダー日付(sender As MyCalendar, ClickDate As Date, dayList() As Boolean)
        MyBase.クライアントForm_Clickカレンダー日付(sender, ClickDate, dayList)
        ' Focus returns to the calendar after the base class records the clicked date.
        sender.Focus()

        If Me.mIsScreen2Dataの処理中 Then Exit Sub
        Call InvokeScreen2Data()

    End Sub

    ''' <summary>
    ''' 生活機能向上連携加算のデフォルト値は事業所情報にあり
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub s_set生活機能向上加算_デフォルト値()

        ' The CheckBox1 default is looked up in the weekly schedule list or the monthly list,
        ' matching the dialog's current mode.
        Dim wWeekSch As c月間スケジュール61_予防訪問介護 = CType(Me.mData.スケジュールデータ, c月間スケジュール61_予防訪問介護)

        With Me.クライアントForm

            If Me.データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                Me.mData.s_Set月単位加算のデフォルト値_週間スケジュールリストから(wWeekSch.FK_事業所,
                                                  c吹き出し_データ_共通.en加算_定義名.種類61_生活機能向上加算,
                                                   .CheckBox1, Nothing
                                                  )
            Else
                Me.mData.s_Set月単位加算のデフォルト値_月間スケジュールリストから(wWeekSch.FK_事業所,
                                                  c吹き出し_データ_共通.en加算_定義名.種類61_生活機能向上加算,
                                                   .CheckBox1, Nothing
                                                  )
            End If


        End With


    End Sub

    Public Overrides Sub btnOK_Click_Extra()
        ' Only monthly mode persists the forced-monthly flag, so weekly edits never change the
        ' stored value.
        If Me.データ_週間or月間 = en.吹き出し_週間or月間.月間 Then
            Me.請求_利用者情報._p予定または実績_月単位情報DBデータ.対象_61_有無_強制月単位 = Me.mIs強制で月単位の算定
        End If

    End Sub

#End Region

End Class
