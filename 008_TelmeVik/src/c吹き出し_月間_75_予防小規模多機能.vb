''' <summary>
''' Drives the data-entry balloon for one monthly (or, through a subclass, weekly) schedule entry of
''' the preventive small-scale multifunctional service, binding a form's controls to a schedule
''' object held in mData. The constructor wires form events and copies per-day care levels and
''' calendar flags. 初期表示処理 fills the controls from the schedule. After that, control events call
''' InvokeScreen2Data, which reads the screen back into the schedule and rebuilds it with its unit
''' count. The flag mIsScreen2Dataの処理中 is shared by every handler, so changes made by code do not
''' start another recalculation.
''' </summary>
Public Class c吹き出し_月間_75_予防小規模多機能
    Inherits c吹き出し_画面_共通

    Public WithEvents クライアントForm As f吹き出し_75_予防小規模多機能
    Public mData As c吹き出し_データ_共通

    ''' <summary>
    ''' Care level for each day of the month, indexed 1 to 31 by day number; element 0 is never
    ''' filled. Createサービス種類別スケジュール picks the entry for the service start day.
    ''' </summary>
    Private m要介護度リスト(31) As String
    ''' <summary>
    ''' Flags for days 1 to 31 handed to 初期表示_共通; they stay all False when the caller passes no
    ''' list.
    ''' </summary>
    Private m提供票日付リスト() As Boolean
    Private mIs新規スケジュール As Boolean
    ''' <summary>
    ''' Starts True so that events raised while the form is built and first filled cannot reach
    ''' InvokeScreen2Data; 初期表示処理 clears it once the screen is complete.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True
    ''' <summary>
    ''' Once set, it stays True for this instance, so the service kind lock survives later redraws
    ''' even if the schedule's own lock flag changes.
    ''' </summary>
    Private mIsサービス種別固定フラグ As Boolean = False
    Private m事業所開始時支援加算_デフォルト値 As String
    Private m事業開始日 As Date

    Public Sub New( _
                ByRef iスケジュールデータ As c月間スケジュール75_予防小規模多機能, _
                ByRef riyosyaInf As c請求_利用者情報, _
                ByRef i提供票_日付リスト() As Boolean, _
                ByVal is新規スケジュール As Boolean)

        mIs新規スケジュール = is新規スケジュール
        ' The office list is filtered by the service type of the schedule being edited.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = ToInt(iスケジュールデータ.サービス種類, False)

        クライアントForm = New f吹き出し_75_予防小規模多機能
        ' The previous global form is kept in Run.SaveクライアントForm before this form replaces it as
        ' the current one.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = Me.クライアントForm
        ' Handlers are attached before mData exists; this works only because mIsScreen2Dataの処理中 is
        ' still True and blocks every recalculation path.
        Me.AddHandler_Sub()

        mData = New c吹き出し_データ_共通(MyBase.CreateControlList(), riyosyaInf, iスケジュールデータ, Nothing)

        '画面表示初期化用
        ReDim m提供票日付リスト(31)
        ' When the caller supplies day flags, the calendar is locked so the days cannot be changed
        ' here.
        If i提供票_日付リスト IsNot Nothing Then

            クライアントForm.dateカレンダー.Enabled = False
            For i As Integer = 1 To 31
                m提供票日付リスト(i) = i提供票_日付リスト(i)
            Next
        End If

        For i As Integer = 1 To 31
            ' Assumes the insurance card's care-level list has entries for indexes 1 to 31.
            m要介護度リスト(i) = riyosyaInf.保険証情報.要介護リスト(i)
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
    Public Overrides ReadOnly Property 画面_text開始時間 As MyTime
        Get
            Return クライアントForm.time開始時間
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_text終了時間 As MyTime
        Get
            Return クライアントForm.time終了時間
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl時間間隔 As System.Windows.Forms.Label
        Get
            Return クライアントForm.lblDuration
        End Get
    End Property
    ''' <summary>
    ''' This form has no start-day or end-day panels, so callers of these two properties receive
    ''' Nothing.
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
    Public Overrides ReadOnly Property 画面_ツールチップ As System.Windows.Forms.ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_給付単位_１ヶ月 As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio給付単位_１ヶ月
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_給付単位_日割り As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio給付単位_日割り
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_cmb日割_開始日 As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb日割_開始日
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_cmb日割_終了日 As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb日割_終了日
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl日割_期間 As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl日割り期間
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_なし() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio減算_なし
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_職員欠員() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio減算_職員欠員
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_定員超過() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio減算_定員超過
        End Get
    End Property

    ''' <summary>
    ''' The four service-provision strengthening radios map in reverse order: RadioButton5 is none,
    ''' 4 is I, 3 is II and 2 is III. s_data2screen uses the same order for codes 1 to 4.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton5
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton4
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton3
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅲ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton2
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_事業所提供地域 As System.Windows.Forms.Panel
        Get
            Return クライアントForm.Panel5
        End Get
    End Property
    ''' <summary>
    ''' Same reverse pattern for the care-worker improvement addition: RadioButton11 is none, down
    ''' to RadioButton8 for III.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_なし As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton11
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅰ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton10
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅱ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton9
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅲ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton8
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_同一建物居住減算() As System.Windows.Forms.CheckBox

        Get
            Return クライアントForm.CheckBox5
        End Get
    End Property



    Public Overrides ReadOnly Property 週間データ用_曜日 As String
        Get
            Return CType(Me.mData.スケジュールデータ, c月間スケジュール75_予防小規模多機能).週間データ用_曜日

        End Get
    End Property

    Public Overrides Function Createサービス種類別スケジュール(サービス開始日時 As Date, サービス終了日時 As Date, jjV2 As cCashJigyosyo) As c請求_基本
        Dim newスケジュール As c月間スケジュール75_予防小規模多機能 = Nothing
        Dim c要介護度_str As String
        Dim iスケジュールデータ As c月間スケジュール75_予防小規模多機能 = CType(Me.mData.スケジュールデータ, c月間スケジュール75_予防小規模多機能)

        ' The day number of the start time selects the care level, so a service starting on day 15
        ' uses m要介護度リスト(15).
        c要介護度_str = Me.m要介護度リスト(d日付関係.日付D_Int(サービス開始日時))

        ' Most arguments are copied from the current schedule. Only the times, the office cache
        ' and the care level are new, and the two additions at the end come from inherited
        ' members.
        newスケジュール = New c月間スケジュール75_予防小規模多機能(ToInt(iスケジュールデータ.サービス種類, False), True, iスケジュールデータ.更新キー, _
                                                                jjV2, mData.請求_利用者情報.公費リスト _
                                                                , c要介護度_str _
                                                                , サービス開始日時, サービス終了日時 _
                                                                , iスケジュールデータ.対象_XX_減算指定, iスケジュールデータ.サービス種別, iスケジュールデータ.Is日割タイプ _
                                                                , iスケジュールデータ.日割_サービス開始日付, iスケジュールデータ.日割_サービス終了日付, iスケジュールデータ.日割_月間リスト, iスケジュールデータ.有無_過少サービス減算, iスケジュールデータ.事業開始時支援加算, iスケジュールデータ.事業開始日 _
                                                                , iスケジュールデータ.対象_XX_サービス提供体制強化 _
                                                                , 加算_介護職員処遇改善加算 _
                                                                , 加算_同一建物居住減算 _
                                                                , False _
                                                                )
        Return newスケジュール

    End Function


    Public Overrides Sub クライアントForm_Myプログラム開始()

        With Me.クライアントForm
            '初期化処理
            InitContorols()
            ' Weekly mode prepares the weekly controls; monthly mode only shows the calendar.
            If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                InitControls_週間()
            Else
                .dateカレンダー.Visible = True
            End If
        End With

        Me.初期表示処理()
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Me.mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean


        Return True

    End Function

    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        ' errItems is always replaced with a new empty list. The result comes from R, which starts
        ' True.
        _Assert(Not iキャッシュ_データ Is Nothing, "プロパティ確認：事業所情報がNothing")
        errItems = New List(Of String)
        Dim R As Boolean = True
        Dim errFld As String = ""
        Dim iスケジュールデータ As c月間スケジュール75_予防小規模多機能 = CType(Me.mData.スケジュールデータ, c月間スケジュール75_予防小規模多機能)

        With iキャッシュ_データ

        End With


        Return R

    End Function

    ''' <summary>
    ''' クライアントフォームの初期処理
    ''' </summary>
    Public Sub 初期表示処理()
        Dim iスケジュールデータ As c月間スケジュール75_予防小規模多機能
        Dim サービス状況 As cCashJigyosyo

        With クライアントForm
            iスケジュールデータ = CType(Me.mData.スケジュールデータ, c月間スケジュール75_予防小規模多機能)
            '事業所ID空白以外
            If "" <> iスケジュールデータ.FK_事業所 Then
                サービス状況 = mCashManager.Get_サービス事業所情報_PK_Key(iスケジュールデータ.FK_事業所)
                クライアントForm_事業所選択後のデフォルト値を設定(サービス状況)
            End If


            .radio給付単位_１ヶ月.Checked = True

            ' "No reduction" is checked only when an office is set and the reduction text is
            ' empty. Otherwise the text is searched, so a value containing 欠 checks the
            ' staff-vacancy radio and one containing 超 checks the over-capacity radio.
            .radio減算_なし.Checked = "" <> iスケジュールデータ.FK_事業所 AndAlso "" = iスケジュールデータ.対象_XX_減算指定
            .radio減算_職員欠員.Checked = (0 < InStr(iスケジュールデータ.対象_XX_減算指定, "欠"))
            .radio減算_定員超過.Checked = (0 < InStr(iスケジュールデータ.対象_XX_減算指定, "超"))

            ' Only the first character of the service kind matters. For example, "3.宿泊" checks the
            ' overnight radio, and any value outside 1 to 4 leaves all four unchecked.
            .radioサービス種別_通所サービス.Checked = ("1" = Mid(iスケジュールデータ.サービス種別, 1, 1))
            .radioサービス種別_訪問サービス.Checked = ("2" = Mid(iスケジュールデータ.サービス種別, 1, 1))
            .radioサービス種別_宿泊サービス.Checked = ("3" = Mid(iスケジュールデータ.サービス種別, 1, 1))
            .radioサービス種別_初期加算.Checked = ("4" = Mid(iスケジュールデータ.サービス種別, 1, 1))

            .CheckBox1.Checked = iスケジュールデータ.有無_過少サービス減算
            ' The start-of-business support addition counts as present when its text begins with
            ' "2".
            .CheckBox2.Checked = ("2" = Mid(iスケジュールデータ.事業開始時支援加算, 1, 1))


            ' Enable and visibility states must follow the radios just set, so this runs before
            ' the common display step.
            Me.setサービス種別コントロール()

            If Me.mData.スケジュールデータ.サービスコード = "" Then

            Else

            End If

            Me.初期表示_共通(m提供票日付リスト)
            ' Only from this point do user edits trigger recalculation; the call below then builds
            ' the schedule once from the completed screen.
            mIsScreen2Dataの処理中 = False

            InvokeScreen2Data()
        End With

        m事業所リスト.RefreshJigyosyoList()
    End Sub


    ''' <summary>
    ''' サービス種別によってコントロールのEnableプロパティをセットする
    ''' </summary>
    Private Sub setサービス種別コントロール()
        Dim f週間 As Boolean
        Dim iスケジュールデータ As c月間スケジュール75_予防小規模多機能
        With クライアントForm
            iスケジュールデータ = CType(mData.スケジュールデータ, c月間スケジュール75_予防小規模多機能)
            ' The weekly variant is detected by its concrete type, and in that mode the
            ' initial-addition kind and the billing-unit group are locked.
            f週間 = TypeOf Me Is c吹き出し_週間_75_予防小規模多機能

            '週間の場合は編集させない
            .radioサービス種別_初期加算.Enabled = Not f週間

            ' Parent.Parent is the container holding the billing-unit radios, so the whole group
            ' is disabled at once for weekly entry or the initial addition.
            .radio給付単位_１ヶ月.Parent.Parent.Enabled = (Not f週間 AndAlso Not .radioサービス種別_初期加算.Checked)

            .radio減算_なし.Parent.Parent.Enabled = Not .radioサービス種別_初期加算.Checked


            'サービス種別が固定の場合はコントロールを変更
            If iスケジュールデータ.mIsサービス種別固定 OrElse _
               Me.mIsサービス種別固定フラグ Then
                mIsサービス種別固定フラグ = True
                Select Case ToInt(iスケジュールデータ.サービス種別, False)
                    Case 1
                        .radioサービス種別_通所サービス.Enabled = True
                        .radioサービス種別_訪問サービス.Enabled = False
                        .radioサービス種別_宿泊サービス.Enabled = False
                        .radioサービス種別_初期加算.Enabled = False
                    Case 2
                        .radioサービス種別_通所サービス.Enabled = False
                        .radioサービス種別_訪問サービス.Enabled = True
                        .radioサービス種別_宿泊サービス.Enabled = False
                        .radioサービス種別_初期加算.Enabled = False
                    Case 3
                        .radioサービス種別_通所サービス.Enabled = False
                        .radioサービス種別_訪問サービス.Enabled = False
                        .radioサービス種別_宿泊サービス.Enabled = True
                        .radioサービス種別_初期加算.Enabled = False
                    Case 4
                        .radioサービス種別_通所サービス.Enabled = False
                        .radioサービス種別_訪問サービス.Enabled = False
                        .radioサービス種別_宿泊サービス.Enabled = False
                        .radioサービス種別_初期加算.Enabled = True
                End Select
            End If

            'サービス種別により表示非表示の変更
            .lbl提供期間.Visible = Not (Not .radioサービス種別_初期加算.Checked AndAlso .radioサービス種別_宿泊サービス.Checked)
            ' The time row is hidden only when overnight is chosen without the initial addition,
            ' because the expression reduces to "initial addition or not overnight".
            .time開始時間.Visible = Not (Not .radioサービス種別_初期加算.Checked AndAlso .radioサービス種別_宿泊サービス.Checked)
            .time終了時間.Visible = Not (Not .radioサービス種別_初期加算.Checked AndAlso .radioサービス種別_宿泊サービス.Checked)
            .lblFrom.Visible = Not (Not .radioサービス種別_初期加算.Checked AndAlso .radioサービス種別_宿泊サービス.Checked)
            .lblDuration.Visible = Not (Not .radioサービス種別_初期加算.Checked AndAlso .radioサービス種別_宿泊サービス.Checked)

            ' Times can be edited only for the day-visit and home-visit kinds.
            .time開始時間.Enabled = Not .radioサービス種別_初期加算.Checked AndAlso (.radioサービス種別_通所サービス.Checked OrElse .radioサービス種別_訪問サービス.Checked)
            .time終了時間.Enabled = Not .radioサービス種別_初期加算.Checked AndAlso (.radioサービス種別_通所サービス.Checked OrElse .radioサービス種別_訪問サービス.Checked)

            'サービス種別が何もチェックされていない場合時間窓を空にする
            Select Case ToInt(iスケジュールデータ.サービス種別, False)
                ' When ToInt of the stored kind gives 0, both time boxes are blanked.
                Case 0
                    .time開始時間.Text = ""
                    .time終了時間.Text = ""
            End Select

        End With
    End Sub

#Region "Screen->Data/Data->Screen"


    Public Overrides Function InvokeScreen2Data() As Boolean

        ' Re-entry guard: changes made by code inside this method fire handlers that reach here
        ' and return at once.
        If mIsScreen2Dataの処理中 Then
            Return True
        End If
        mIsScreen2Dataの処理中 = True

        ' The base class reads the common controls first; the rest of this method reads the fields
        ' that belong to this service.
        Call MyBase.InvokeScreen2Data()

        Dim 開始時間Str As String = ""
        Dim is日割タイプ As Boolean = False
        Dim 終了時間Str As String = ""
        Dim 事業開始時支援加算Str As String
        Dim サービス日付_開始 As Integer = 0
        Dim サービス日付_終了 As Integer = 0
        Dim サービス種別Str As String = ""
        Dim 開始日時 As Date
        Dim 終了日時 As Date
        Dim サービスコード As String
        Dim i過少サービス減算 As Boolean
        Dim 確認メッセージーstr As String
        With DirectCast(mData.スケジュールデータ, c月間スケジュール75_予防小規模多機能)

            事業開始時支援加算Str = "1.なし" 'リセット
            i過少サービス減算 = False

            サービスコード = ""

            With クライアントForm
                ' The OK button is disabled at the start of every recalculation.
                .btnOK.Enabled = False
                If .radio給付単位_１ヶ月.Checked Then
                    is日割タイプ = False
                End If
                ' The combo SelectedIndex values are used directly as day numbers for the
                ' daily-rate period.
                If .radio給付単位_日割り.Checked Then
                    is日割タイプ = True
                    サービス日付_開始 = .cmb日割_開始日.SelectedIndex
                    サービス日付_終了 = .cmb日割_終了日.SelectedIndex
                End If


                ' The initial addition takes precedence over the three ordinary kinds; with none
                ' checked the kind string stays empty.
                If .radioサービス種別_初期加算.Checked Then
                    サービス種別Str = "4.初期加算"
                Else
                    If .radioサービス種別_通所サービス.Checked Then
                        サービス種別Str = "1.通所"
                    End If
                    If .radioサービス種別_訪問サービス.Checked Then
                        サービス種別Str = "2.訪問"
                    End If

                    If .radioサービス種別_宿泊サービス.Checked Then
                        サービス種別Str = "3.宿泊"
                    End If
                End If

                '「0:00」～「23:59」が入力された場合は時間を空にする
                If IsDate(.time開始時間.Text) Then
                    開始時間Str = Trim(画面_text開始時間.Text)
                End If
                If IsDate(.time終了時間.Text) Then
                    終了時間Str = 画面_text終了時間.Text
                End If
                If Not .radioサービス種別_初期加算.Checked Then

                    If "4" <> Mid(サービス種別Str, 1, 1) Then
                        ' A range of 0:00 to 23:59 clears both boxes on screen. The local strings
                        ' keep their values, and the TextChanged events this causes stop at the
                        ' re-entry guard.
                        If "0:00" = 開始時間Str OrElse "00:00" = 開始時間Str Then
                            If "23:59" = 終了時間Str Then
                                .time開始時間.Text = ""
                                .time終了時間.Text = ""
                            End If
                        End If
                    End If

                End If


                i過少サービス減算 = .CheckBox1.Checked
                If .CheckBox2.Checked Then
                    事業開始時支援加算Str = "2.あり"
                End If

            End With

            ' Daily-rate billing is never stored for the initial-addition kind, which ToInt reads
            ' as 4.
            .Is日割タイプ = is日割タイプ AndAlso 4 <> ToInt(サービス種別Str, False)
            .日割_サービス開始日付 = サービス日付_開始
            .日割_サービス終了日付 = サービス日付_終了
            ' Day count is end minus start, plus one when the start index is above zero. For
            ' example, start 3 and end 10 gives 8, while start 0 and end 10 stays 10.
            .日割_日数 = サービス日付_終了 - サービス日付_開始
            ' 20101214追加
            If サービス日付_開始 > 0 Then
                .日割_日数 = .日割_日数 + 1
            End If
            .サービス種別 = サービス種別Str
            .事業開始時支援加算 = 事業開始時支援加算Str
            .有無_過少サービス減算 = i過少サービス減算

            ' The service code is always stored empty here; the rebuild below is left to produce
            ' the schedule's result.
            .サービスコード = サービスコード


            ' Runs again because the stored kind may have changed, which moves the enable and
            ' visibility states.
            Call setサービス種別コントロール()


            確認メッセージーstr = ""

            If クライアントForm.radioサービス種別_初期加算.Checked Then
                '初期加算 ←のときはチェックしない
            Else
                '画面表示にて判定
                If c吹き出し_画面_共通.f_Check公費月途中と月額サービス(請求_利用者情報, .Is日割タイプ, Me.mData.スケジュールデータ.intサービス種類, "") Then
                Else
                    確認メッセージーstr = c吹き出し_画面_共通.f_Show公費が月途中と月額サービス_メッセージ(請求_利用者情報)
                End If
            End If

            ' When a warning is produced, the message is shown, the unit count is blanked and the
            ' schedule is not rebuilt, so mData keeps the values written above.
            If 確認メッセージーstr <> "" Then
                .ErrMsg = 確認メッセージーstr
                With Me.クライアントForm
                    .lblMsg.Text = 確認メッセージーstr
                    .lbl単位数.Text = ""
                    .picタイトル.Refresh()
                End With
            Else
                ' These view flags come from the first character of the stored kind, for example
                ' "1.通所" sets only the day-visit flag.
                .Is小規模多機能_初期加算の期間_スケジュール = ("4" = Mid(.サービス種別, 1, 1))
                .Is小規模多機能_宿泊サービス_スケジュール = ("3" = Mid(.サービス種別, 1, 1))

                .Is小規模多機能_提供票ビュー用_サービス種別_宿泊 = .Is小規模多機能_宿泊サービス_スケジュール
                .Is小規模多機能_提供票ビュー用_サービス種別_通い = ("1" = Mid(.サービス種別, 1, 1))
                .Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 = ("2" = Mid(.サービス種別, 1, 1))

                ' mData.スケジュールデータ is replaced by a new object, which is why each method casts it
                ' again instead of keeping a reference.
                mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
            End If
        End With
        ' The guard is cleared only on this path; an exception above would leave it set and block
        ' later recalculation.
        mIsScreen2Dataの処理中 = False
        Return True
    End Function
#End Region

    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
        ' The office default and the business start date are stored even while a recalculation is
        ' running, because Value_Changed later reads m事業開始日.
        m事業所開始時支援加算_デフォルト値 = jjV2.f_Get事象優先_事業所体制_小規模多機能_事業開始時支援加算(Me.mData.スケジュールデータ.intサービス種類, d日付関係.西暦YM_Int(請求_利用者情報.請求年月_月初))
        m事業開始日 = jjV2.詳細_介護予防小規模多機能_事業開始日

        If Me.mIsScreen2Dataの処理中 Then
            Return
        End If

        ' Only for a new entry: the first monthly record and the first weekly record with the same
        ' service type and office are looked up, and their addition settings are copied instead of
        ' the office default.
        If mIs新規スケジュール Then
            '20110902　他のスケジュール入力あり　入力値コピー
            Dim i既存月間_同一事業所data As c月間DB_データ = Nothing
            Dim i既存週間_同一事業所data As c週間DB_データ = Nothing

            For Each dataV As c月間DB_データ In 請求_利用者情報._p予定または実績_月間DBデータ_リスト

                If dataV.Intサービス種類 = Me.mData.スケジュールデータ.intサービス種類 _
                AndAlso dataV.FK_サービス事業所 = jjV2.PK_サービス事業者 Then
                    i既存月間_同一事業所data = dataV
                    Exit For
                End If

            Next

            '20110907　週間プラン入力あり　入力値コピー
            For Each 週間データーValue As c週間DB_データ In 請求_利用者情報.DB週間プラン_リスト

                If 週間データーValue.Intサービス種類 = Me.mData.スケジュールデータ.intサービス種類 _
                AndAlso 週間データーValue.FK_サービス事業所 = jjV2.PK_サービス事業者 Then
                    i既存週間_同一事業所data = 週間データーValue
                    Exit For
                End If

            Next

            ' Monthly entry prefers an existing monthly record and falls back to the weekly plan
            ' only under the schedule-management tab. Weekly entry prefers the weekly plan and
            ' then monthly. Each copy exits before the default below is applied.
            If データ_週間or月間 = en.吹き出し_週間or月間.月間 Then
                If i既存月間_同一事業所data IsNot Nothing Then
                    s_data2screen_新規スケジュールのとき既存のスケジュールから値参照(i既存月間_同一事業所data.対象_7X_小規模多機能_過少サービス減算あり, i既存月間_同一事業所data.対象_XX_減算指定, i既存月間_同一事業所data.対象_XX_サービス提供体制強化加算, i既存月間_同一事業所data.対象_XX_介護職員処遇改善加算, i既存月間_同一事業所data.対象_7X_小規模多機能_事業開始時支援加算, i既存月間_同一事業所data.対象_XX_同一建物居住減算)
                    Exit Sub
                Else
                    If Run.MajorNo = en.タブボタン_番号.予定管理 Then
                        If i既存週間_同一事業所data IsNot Nothing Then
                            s_data2screen_新規スケジュールのとき既存のスケジュールから値参照(i既存週間_同一事業所data.対象_7X_小規模多機能_過少サービス減算あり, i既存週間_同一事業所data.対象_XX_減算指定, i既存週間_同一事業所data.対象_XX_サービス提供体制強化加算, i既存週間_同一事業所data.対象_XX_介護職員処遇改善加算, i既存週間_同一事業所data.対象_7X_小規模多機能_事業開始時支援加算, i既存週間_同一事業所data.対象_XX_同一建物居住減算)
                            Exit Sub
                        End If
                    End If
                End If
            End If

            If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                If i既存週間_同一事業所data IsNot Nothing Then
                    s_data2screen_新規スケジュールのとき既存のスケジュールから値参照(i既存週間_同一事業所data.対象_7X_小規模多機能_過少サービス減算あり, i既存週間_同一事業所data.対象_XX_減算指定, i既存週間_同一事業所data.対象_XX_サービス提供体制強化加算, i既存週間_同一事業所data.対象_XX_介護職員処遇改善加算, i既存週間_同一事業所data.対象_7X_小規模多機能_事業開始時支援加算, i既存週間_同一事業所data.対象_XX_同一建物居住減算)
                    Exit Sub
                ElseIf i既存月間_同一事業所data IsNot Nothing Then
                    s_data2screen_新規スケジュールのとき既存のスケジュールから値参照(i既存月間_同一事業所data.対象_7X_小規模多機能_過少サービス減算あり, i既存月間_同一事業所data.対象_XX_減算指定, i既存月間_同一事業所data.対象_XX_サービス提供体制強化加算, i既存月間_同一事業所data.対象_XX_介護職員処遇改善加算, i既存月間_同一事業所data.対象_7X_小規模多機能_事業開始時支援加算, i既存月間_同一事業所data.対象_XX_同一建物居住減算)
                    Exit Sub
                End If
            End If

        End If

        With クライアントForm

            ' With nothing copied, the support checkbox follows the office default, so a default
            ' beginning with 2 checks it.
            .CheckBox2.Checked = 2 = ToInt(m事業所開始時支援加算_デフォルト値, False)

        End With

    End Sub

    Private Sub s_data2screen_新規スケジュールのとき既存のスケジュールから値参照(ByVal i過少サービス減算 As String, ByVal i減算指定 As String, ByVal iサービス提供体制加算 As String, ByVal i介護職員処遇改善加算 As String, ByVal i事業開始時支援加算 As String, ByVal i同一建物居住減算 As String)

        With クライアントForm
            Dim mf_保存 As Boolean
            ' Both suppression flags are saved and restored around the control updates, so this
            ' works when called either from inside or outside a recalculation.
            mf_保存 = Me.mIsScreen2Dataの処理中
            Dim data2Screen処理中_保存 As Boolean = IsData2Screen処理中

            Me.mIsScreen2Dataの処理中 = True
            s_set共通コントロール_メッセージ抑止フラグ(True)

            ' Code 2 means present, for example "2" checks the under-service reduction box; any
            ' other value clears it.
            .CheckBox1.Checked = 2 = ToInt(i過少サービス減算, False)


            ' Over-capacity is tested first, so text containing both 超 and 欠 selects
            ' over-capacity.
            If 0 < InStr(i減算指定, "超") Then
                .radio減算_定員超過.Checked = True
            ElseIf 0 < InStr(i減算指定, "欠") Then
                .radio減算_職員欠員.Checked = True
            Else
                .radio減算_なし.Checked = True
            End If

            ' Codes of 1 or less, including whatever ToInt returns for unreadable text, select
            ' none; for example code 3 checks RadioButton3, which is level II.
            .RadioButton5.Checked = (1 >= ToInt(iサービス提供体制加算, False))
            .RadioButton4.Checked = (2 = ToInt(iサービス提供体制加算, False))
            .RadioButton3.Checked = (3 = ToInt(iサービス提供体制加算, False))
            .RadioButton2.Checked = (4 = ToInt(iサービス提供体制加算, False))

            .RadioButton11.Checked = (1 >= ToInt(i介護職員処遇改善加算, False))
            .RadioButton10.Checked = (2 = ToInt(i介護職員処遇改善加算, False))
            .RadioButton9.Checked = (3 = ToInt(i介護職員処遇改善加算, False))
            .RadioButton8.Checked = (4 = ToInt(i介護職員処遇改善加算, False))

            .CheckBox2.Checked = (2 = ToInt(i事業開始時支援加算, False))
            .CheckBox5.Checked = (2 = ToInt(i同一建物居住減算, False))

            Me.mIsScreen2Dataの処理中 = mf_保存
            s_set共通コントロール_メッセージ抑止フラグ(data2Screen処理中_保存)
        End With

    End Sub
    ''' <summary>
    '''  2011/04/04
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub クライアントForm_RadioButton_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim mySender As System.Windows.Forms.RadioButton
        mySender = DirectCast(sender, RadioButton)

        ' A radio switch raises CheckedChanged on both the old and the new button; only the newly
        ' checked one goes on.
        If Not mySender.Checked Then
            Return
        End If

        'サービス種別によってコントロールのEnable切り替え
        If Not mIsScreen2Dataの処理中 Then

            Me.InvokeScreen2Data()
            m事業所リスト.RefreshJigyosyoList()
        End If

    End Sub
    Private Sub クライアントForm_Value_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Not mIsScreen2Dataの処理中 Then
            With クライアントForm
                ' Checking the start-of-business support box is checked against the business start
                ' date; unchecking it is never questioned.
                If sender.Equals(.CheckBox2) AndAlso .CheckBox2.Checked Then

                    If Not mAdo.isNullDate(m事業開始日) Then

                        ' The business start month is shifted by 12 months as a year-month
                        ' integer. A billing month on or after that month counts as twelve or more
                        ' months since the start.
                        Dim mae12ガツ As Integer = d日付関係.西暦YM_Int翌月または前月(d日付関係.西暦YM_Int(m事業開始日), 12)

                        If mae12ガツ <= d日付関係.西暦YM_Int(Me.請求_利用者情報.請求年月_月初) Then
                            ' No is the default button. Answering No unchecks the box under the
                            ' guard, so that change does not start its own recalculation; the
                            ' single call below still runs.
                            If MsgBox("事業開始日から12ヶ月以上経過しています。 - 事業開始日：" & d日付関係.和暦YMD(m事業開始日, False) & vbCr & vbCr & "算定しますか？", vbYesNo Or vbDefaultButton2) = vbNo Then
                                mIsScreen2Dataの処理中 = True
                                TryCast(sender, CheckBox).Checked = False
                                mIsScreen2Dataの処理中 = False

                            End If
                        End If
                    End If


                End If
            End With


            Me.InvokeScreen2Data()
            m事業所リスト.RefreshJigyosyoList()
        End If
    End Sub
    '  2011/04/04 
    Private Sub AddHandler_Sub()

        With クライアントForm
            ' The billing-unit radios go through the handler that skips unchecked events. The kind
            ' radios, times, day-rate combos and checkboxes all use Value_Changed.
            AddHandler .radio給付単位_１ヶ月.CheckedChanged, AddressOf Me.クライアントForm_RadioButton_Changed
            AddHandler .radio給付単位_日割り.CheckedChanged, AddressOf Me.クライアントForm_RadioButton_Changed
            AddHandler .radioサービス種別_通所サービス.CheckedChanged, AddressOf Me.クライアントForm_Value_Changed
            AddHandler .radioサービス種別_訪問サービス.CheckedChanged, AddressOf Me.クライアントForm_Value_Changed
            AddHandler .radioサービス種別_宿泊サービス.CheckedChanged, AddressOf Me.クライアントForm_Value_Changed
            AddHandler .radioサービス種別_初期加算.CheckedChanged, AddressOf Me.クライアントForm_Value_Changed
            AddHandler .time開始時間.TextChanged, AddressOf Me.クライアントForm_Value_Changed
            AddHandler .time終了時間.TextChanged, AddressOf Me.クライアントForm_Value_Changed
            AddHandler .cmb日割_開始日.SelectedIndexChanged, AddressOf Me.クライアントForm_Value_Changed
            AddHandler .cmb日割_終了日.SelectedIndexChanged, AddressOf Me.クライアントForm_Value_Changed
            AddHandler .CheckBox1.CheckedChanged, AddressOf Me.クライアントForm_Value_Changed
            AddHandler .CheckBox2.CheckedChanged, AddressOf Me.クライアントForm_Value_Changed

        End With

    End Sub


    Public Overrides Sub クライアントForm_XX_時間_TextChanged(sender As Object, e As EventArgs)
        ' The base handler updates the common time display first, and the schedule is then rebuilt
        ' from that state.
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If Not mIsScreen2Dataの処理中 Then
            Me.InvokeScreen2Data()
        End If

    End Sub
    Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList As Boolean())
        ' The base class applies the clicked day first, then the schedule is rebuilt unless a
        ' recalculation is already running.
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If Not mIsScreen2Dataの処理中 Then

            Me.InvokeScreen2Data()
        End If

    End Sub


End Class
