''' <summary>
''' Drives the balloon dialog for one preventive outpatient rehabilitation schedule entry, mapping
''' the dialog's controls onto the slots the common base class reads and copying screen values into
''' the schedule held in mData. The constructor creates and registers the form, wires the handlers
''' and loads the care levels, the provision days and the closing and service records.
''' クライアントForm_Myプログラム開始 then runs 初期表示処理, which applies office defaults and saved add-on flags
''' before the first InvokeScreen2Data. After that, every handled checkbox, radio, combo, time or
''' calendar change calls InvokeScreen2Data again, which validates the entry and rebuilds the
''' schedule with its unit count. The shared flag mIsScreen2Dataの処理中 keeps handlers from
''' recalculating during setup and while a recalculation is already running.
''' </summary>
Public Class c吹き出し_月間_66_予防通所リハ
    Inherits c吹き出し_画面_共通


#Region "固有部品"

    ''' <summary>
    ''' The constructor assigns this form and also installs it as Run.クライアントForm, after saving the
    ''' previous one in Run.SaveクライアントForm.
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_66_予防通所リハ

    ''' <summary>
    ''' Its スケジュールデータ starts as the schedule passed to the constructor and is replaced by the
    ''' rebuilt schedule each time InvokeScreen2Data passes its checks.
    ''' </summary>
    Public mData As c吹き出し_データ_共通


    '要介護度リスト
    Private m要介護度リスト(31) As String
    'サービス提供日リスト
    Private m提供票日付リスト() As Boolean

    ''' <summary>
    ''' Starts True so that the handlers wired in the constructor, and the control changes made
    ''' during initial display, do nothing until 初期表示処理 clears it. InvokeScreen2Data sets it again
    ''' for its own run, so nested change events return at once.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True


    'デフォルト値---------------------

    'スケジュール
    Private m開始時間_デフォルト値 As DateTime
    ''' <summary>
    ''' Office-wide start and end times, written to the time boxes only when they are not null
    ''' dates.
    ''' </summary>
    Private m終了時間_デフォルト値 As DateTime

    ''' <summary>
    ''' Per-unit start and end times taken from the office. Clicking a unit radio copies its pair
    ''' into the time boxes.
    ''' </summary>
    Private m単位1_提供時間_開始_デフォルト値 As DateTime
    Private m単位1_提供時間_終了_デフォルト値 As DateTime
    Private m単位2_提供時間_開始_デフォルト値 As DateTime
    Private m単位2_提供時間_終了_デフォルト値 As DateTime
    Private m単位3_提供時間_開始_デフォルト値 As DateTime
    Private m単位3_提供時間_終了_デフォルト値 As DateTime

    '加算
    Private m運動機能_デフォルト値 As String
    ''' <summary>
    ''' This field and the other add-on defaults beside it keep the office's raw detail strings.
    ''' Value_Changed compares their first character with "2" to warn when a checked box differs
    ''' from the office setting.
    ''' </summary>
    Private m栄養改善_デフォルト値 As String
    Private m口腔機能_デフォルト値 As String
    Private m事業所評価_デフォルト値 As String

    '-------------------------
    '記録関連
    Private m記録_〆() As cデータ_サービス開始終了記録
    ''' <summary>
    ''' The record arrays and Disable flags on these lines are passed by reference to the shared 通所
    ''' record check in the constructor. m記録_〆 is indexed by day of month and blocks calendar clicks
    ''' on days that have an entry.
    ''' </summary>
    Private m記録_入浴介助加算() As cデータ_入浴記録

    ''' <summary>
    ''' When True, 初期表示処理 disables both time boxes and Panel7.
    ''' </summary>
    Private mIs記録による日付Disable As Boolean
    Private mIs記録による入浴介助加算Disable As Boolean
    '-------------------------

    '記録_機能訓練加算
    Private m記録_機能訓練加算() As cデータ_機能訓練記録01_基本
    Private mIs記録による機能訓練加算Disable As Boolean

#End Region


    ''' <summary>
    ''' Order matters: the form must exist before handlers are attached and before CreateControlList
    ''' builds mData from it. The record check also needs the form's calendar.
    ''' </summary>
    Sub New(ByRef iスケジュールデータ As c月間スケジュール66_予防通所リハ, ByRef riyosyaInf As c請求_利用者情報, ByRef i提供票_日付リスト() As Boolean _
                        , ByVal i中山間地域利用者リスト As List(Of String) _
                        , ByVal iスケジュール内全事業所リスト As List(Of String))

        ' Filters the office list by this schedule's service type.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類)

        クライアントForm = New f吹き出し_66_予防通所リハ
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm

        ' The handlers are attached while mIsScreen2Dataの処理中 is still True, so they stay inert
        ' until initial display finishes.
        AddHandler_Sub()

        ' データ
        mData = New c吹き出し_データ_共通(CreateControlList(), riyosyaInf, iスケジュールデータ)
        チェック用中山間地域利用者リスト = i中山間地域利用者リスト
        チェック用スケジュール内全事業所リスト = iスケジュール内全事業所リスト

        '記録をもとに、各種複数サービスチェック
        Call c吹き出し_月間_15_通所介護.s_Check通所系_記録関連(riyosyaInf, i提供票_日付リスト, iスケジュールデータ.intサービス種類, iスケジュールデータ.サービス開始_日時 _
                        , m記録_〆 _
                        , mIs記録による日付Disable _
                        , m記録_入浴介助加算 _
                        , mIs記録による入浴介助加算Disable _
                        , m記録_機能訓練加算 _
                        , mIs記録による機能訓練加算Disable _
                        , クライアントForm.dateカレンダー)

        'サービス提供日
        ReDim m提供票日付リスト(31)
        ' m提供票日付リスト was just resized to 32 elements, with index 0 unused, and stays all False when
        ' no list is given. With a provision list the calendar is locked and days 1 to 31 are
        ' copied over.
        If i提供票_日付リスト IsNot Nothing Then
            クライアントForm.dateカレンダー.Enabled = False
            For i As Integer = 1 To 31
                m提供票日付リスト(i) = i提供票_日付リスト(i)
            Next i
        End If

        ' m要介護度リスト is also indexed by day of month, 1 to 31. Createサービス種類別スケジュール reads it using
        ' the start date's day.
        For i As Integer = 1 To 31
            m要介護度リスト(i) = riyosyaInf.保険証情報.要介護リスト(i)
        Next i

    End Sub

    ''' <summary>
    ''' These overrides hand the base class the form's concrete controls. Several target controls
    ''' have generic designer names, so the property name is what tells which setting each one
    ''' stands for.
    ''' </summary>
    Overrides ReadOnly Property 画面_base背景() As PictureBox
        Get
            Return クライアントForm.base背景
        End Get
    End Property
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
    Overrides ReadOnly Property 画面_dateカレンダー() As MyCalendar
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
    ''' <summary>
    ''' This screen has no start-day or end-day panel, so both slots return Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_lbl開始日() As My3Dパネル
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl終了日() As My3Dパネル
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
    Public Overrides ReadOnly Property 画面_lbl事業所名称() As Label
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


    Public Overrides ReadOnly Property 画面_給付単位_１ヶ月() As RadioButton
        Get
            Return クライアントForm.radio給付単位_１ヶ月
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_給付単位_日割り() As RadioButton
        Get
            Return クライアントForm.radio給付単位_日割り
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_cmb日割_開始日() As ComboBox
        Get
            Return クライアントForm.cmb日割_開始日
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_cmb日割_終了日() As ComboBox
        Get
            Return クライアントForm.cmb日割_終了日
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl日割_期間() As Label
        Get
            Return クライアントForm.lbl日割り期間
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_若年性認知症利用者受入加算() As CheckBox
        Get
            Return クライアントForm.chk若年性認知症ケア加算
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_減算指定_なし() As RadioButton
        Get
            Return クライアントForm.radio減算_なし
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_減算指定_職員欠員() As RadioButton
        Get
            Return クライアントForm.radio減算_職員欠員
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_減算指定_定員超過() As RadioButton
        Get
            Return クライアントForm.radio減算_定員超過
        End Get
    End Property
    ''' <summary>
    ''' The RadioButton and CheckBox numbers mapped below are the only link between these base-class
    ''' slots and the form. Changing the form's designer names means updating these getters as well.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし() As RadioButton
        Get
            Return クライアントForm.RadioButton395
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ() As RadioButton
        Get
            Return クライアントForm.RadioButton394
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ() As RadioButton
        Get
            Return クライアントForm.RadioButton393
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_事業所提供地域() As Panel
        Get
            Return クライアントForm.Panel5
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_中山間地域利用者() As CheckBox
        Get
            Return クライアントForm.CheckBox4
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_なし() As RadioButton
        Get
            Return クライアントForm.RadioButton1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅰ() As RadioButton
        Get
            Return クライアントForm.RadioButton2
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅱ() As RadioButton
        Get
            Return クライアントForm.RadioButton3
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅲ() As RadioButton
        Get
            Return クライアントForm.RadioButton4
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_通所_送迎減算() As CheckBox
        Get
            Return クライアントForm.CheckBox5
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_選択的サービス複数実施加算_なし() As RadioButton
        Get
            Return クライアントForm.RadioButton5
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_選択的サービス複数実施加算_Ⅰ１() As RadioButton
        Get
            Return クライアントForm.RadioButton6
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_選択的サービス複数実施加算_Ⅰ２() As RadioButton
        Get
            Return クライアントForm.RadioButton7
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_選択的サービス複数実施加算_Ⅰ３() As RadioButton
        Get
            Return クライアントForm.RadioButton8
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_選択的サービス複数実施加算_Ⅱ() As RadioButton
        Get
            Return クライアントForm.RadioButton9
        End Get
    End Property

    ''' <summary>
    ''' Reads the weekday text straight from the schedule held in mData, so it reflects the latest
    ''' rebuild.
    ''' </summary>
    Overrides ReadOnly Property 週間データ用_曜日() As String
        Get
            Return DirectCast(mData.スケジュールデータ, c月間スケジュール66_予防通所リハ).週間データ用_曜日
        End Get
    End Property

#Region "Function"

    ''' <summary>
    ''' Builds a fresh schedule for the given start and end times. It copies every setting from the
    ''' current schedule except the care level, which is looked up per day. For example, a start on
    ''' the 15th uses m要介護度リスト(15). The transport-reduction flag becomes "2.あり" when set and "1.なし"
    ''' when not.
    ''' </summary>
    Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As DateTime, ByVal サービス終了日時 As DateTime, ByVal jjV2 As cCashJigyosyo) As c請求_基本

        Dim ret As c月間スケジュール66_予防通所リハ = Nothing
        Dim 介護度 As String
        With DirectCast(mData.スケジュールデータ, c月間スケジュール66_予防通所リハ)

            '要介護度の取得
            介護度 = m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))

            ret = New c月間スケジュール66_予防通所リハ(fc.ToInt(.サービス種類) _
                                            , True _
                                            , .更新キー _
                                            , jjV2 _
                                            , mData.請求_利用者情報.公費リスト _
                                            , 介護度 _
                                            , サービス開始日時 _
                                            , サービス終了日時 _
                                            , .対象_XX_減算指定 _
                                            , .有無_運動器機能向上 _
                                            , .有無_栄養改善 _
                                            , .有無_口腔機能向上 _
                                            , .有無_事業所評価 _
                                            , .Is日割タイプ _
                                            , .日割_サービス開始日付 _
                                            , .日割_サービス終了日付 _
                                            , .日割_月間リスト _
                                            , .Is中山間地域_利用者加算 _
                                            , .対象_XX_サービス提供体制強化 _
                                            , .Is若年性認知症利用者受入加算 _
                                            , 加算_選択的サービス複数実施加算 _
                                            , CStr(IIf(加算_通所_送迎減算, "2.あり", "1.なし")) _
                                            , 加算_介護職員処遇改善加算 _
                                            )
        End With
        Return ret

    End Function


    ''' <summary>
    ''' Controls are initialised first, with weekly setup or a visible calendar, and 初期表示処理 runs
    ''' last so that it sees the prepared controls.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            InitContorols()
            If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                InitControls_週間()
            Else
                .dateカレンダー.Visible = True
            End If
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
    ''' Accepts every entry; the checks that stop a schedule are made in InvokeScreen2Data instead.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Reports each add-on whose checkbox is ticked while the office's matching detail value starts
    ''' with "1". Only the first character is compared, and one message is added per conflict.
    ''' Returns False if any conflict is found; errItems is always replaced by a new list.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean

        fc._Assert(Not (iキャッシュ_データ Is Nothing), "プロパティ確認：事業所情報がNothing")
        errItems = New List(Of String)
        Dim ret As Boolean = True

        With iキャッシュ_データ
            If "1" = Mid(.詳細_介護予防通所リハ_運動器機能, 1, 1) Then
                If クライアントForm.chk運動器機能向上加算.Checked Then
                    errItems.Add(Edit事業所プロパティMsg("運動器機能向上体制", "なし"))
                    ret = False
                End If
            End If
            If "1" = Mid(.詳細_介護予防通所リハ_栄養改善体制, 1, 1) Then
                If クライアントForm.chk栄養改善加算.Checked Then
                    errItems.Add(Edit事業所プロパティMsg("栄養改善体制", "なし"))
                    ret = False
                End If
            End If
            If "1" = Mid(.詳細_介護予防通所リハ_口腔機能, 1, 1) Then
                If クライアントForm.chk口腔機能向上加算.Checked Then
                    errItems.Add(Edit事業所プロパティMsg("口腔機能向上体制", "なし"))
                    ret = False
                End If
            End If
        End With
        Return ret

    End Function


    ''' <summary>
    ''' Runs once while mIsScreen2Dataの処理中 is still True, so control changes made here fire no
    ''' recalculation. It ends by clearing the flag and calling InvokeScreen2Data once.
    ''' </summary>
    Public Sub 初期表示処理()

        With クライアントForm

            Dim d As c月間スケジュール66_予防通所リハ = DirectCast(mData.スケジュールデータ, c月間スケジュール66_予防通所リハ)
            ' With an office set, the default-setting routine stores the office defaults and sets
            ' up the unit radios. Because the flag is still True, it exits before touching the
            ' add-on boxes or times, so the saved values applied below win. Without an office, the
            ' unit radios are set up with no times.
            If "" <> d.FK_事業所 Then
                Dim jj As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(d.FK_事業所)
                クライアントForm_事業所選択後のデフォルト値を設定(jj)
            Else
                c吹き出し_月間_16_通所リハ.Set単位別提供時間(.radio単位1_提供時間, .radio単位2_提供時間, .radio単位3_提供時間 _
                                                    , Nothing, Nothing, Nothing, Nothing, Nothing, Nothing _
                                                    , d.intサービス種類, "", "")
            End If

            ' The dialog always opens on monthly billing, whatever Is日割タイプ the schedule had.
            .radio給付単位_１ヶ月.Checked = True
            ' A flag counts as set when its first character is "2", matching the "2.該当" strings
            ' InvokeScreen2Data writes. For example, "2.該当" checks the box and "1.非該当" clears it.
            .chk運動器機能向上加算.Checked = "2" = Mid(d.有無_運動器機能向上, 1, 1)
            .chk栄養改善加算.Checked = "2" = Mid(d.有無_栄養改善, 1, 1)
            .chk口腔機能向上加算.Checked = "2" = Mid(d.有無_口腔機能向上, 1, 1)
            .chk事業所評価加算.Checked = "2" = Mid(d.有無_事業所評価, 1, 1)

            .time開始時間.Enabled = Not mIs記録による日付Disable
            .time終了時間.Enabled = Not mIs記録による日付Disable
            .Panel7.Enabled = Not mIs記録による日付Disable
        End With

        Call 初期表示_共通(m提供票日付リスト)

        ' The flag must be cleared before the call, otherwise InvokeScreen2Data would return
        ' without doing anything.
        mIsScreen2Dataの処理中 = False
        Call Me.InvokeScreen2Data()
        m事業所リスト.RefreshJigyosyoList()
    End Sub


    ''' <summary>
    ''' Reentrancy guard: returns True without work while a run is already in progress, so changes
    ''' it makes to controls do not recurse.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean

        If mIsScreen2Dataの処理中 = True Then
            Return True
        End If
        mIsScreen2Dataの処理中 = True

        ' Runs while the flag is still True and before the controls are read below, so the
        ' schedule and units take the add-ons as this exclusion leaves them on screen. The
        ' checkbox and radio changes it makes reach the handlers, which return at once.
        Call s_set選択的サービス関連()

        ' The base part runs before the screen is read into the schedule below.
        MyBase.InvokeScreen2Data()

        '------------------------------------------------------------------------------
        '画面→データ
        '------------------------------------------------------------------------------
        Dim sStartTime As String = ""

        Dim b日割 As Boolean = False
        Dim i日割_開始日 As Integer = 0
        Dim i日割_終了日 As Integer = 0

        Dim sEndTime As String = ""

        Dim 運動器, 栄養, 口腔, 事業所 As String
        Dim サービスコード As String

        With DirectCast(mData.スケジュールデータ, c月間スケジュール66_予防通所リハ)

            運動器 = "1.非該当"
            栄養 = "1.非該当"
            口腔 = "1.非該当"
            事業所 = "1.非該当"
            サービスコード = ""

            With クライアントForm

                ' OK stays disabled for the rest of this run, including when an error is shown.
                .btnOK.Enabled = False

                '給付単位
                If .radio給付単位_１ヶ月.Checked Then
                    b日割 = False
                End If
                If .radio給付単位_日割り.Checked Then
                    b日割 = True
                    ' Both day values are combo indexes. They are left at 0 under monthly billing.
                    i日割_開始日 = .cmb日割_開始日.SelectedIndex
                    i日割_終了日 = .cmb日割_終了日.SelectedIndex
                End If

                '加算
                If .chk運動器機能向上加算.Checked = True Then 運動器 = "2.該当"
                If .chk栄養改善加算.Checked = True Then 栄養 = "2.該当"
                If .chk口腔機能向上加算.Checked = True Then 口腔 = "2.該当"
                If .chk事業所評価加算.Checked = True Then 事業所 = "2.該当"

                '時間
                If IsDate(.time開始時間.Text) Then sStartTime = 画面_text開始時間.Text
                If IsDate(.time終了時間.Text) Then sEndTime = 画面_text終了時間.Text

            End With


            '----------------------
            .Is日割タイプ = b日割
            .日割_サービス開始日付 = i日割_開始日
            .日割_サービス終了日付 = i日割_終了日
            ' Day count is end minus start, plus 1 when the start index is above 0. For example,
            ' start 5 and end 10 gives 6, while start 0 and end 10 gives 10.
            .日割_日数 = (i日割_終了日 - i日割_開始日)
            If (i日割_開始日 > 0) Then
                .日割_日数 += 1
            End If

            .有無_運動器機能向上 = 運動器
            .有無_栄養改善 = 栄養
            .有無_口腔機能向上 = 口腔
            .有無_事業所評価 = 事業所

            ' The service code is always blanked here, before the schedule is rebuilt.
            .サービスコード = サービスコード


            'スケジュールの再作成、データ作成
            '------------------------------------------------------------------------------
            '単位数計算
            '------------------------------------------------------------------------------
            Dim errMsg As String = ""

            ' The public-expense mid-month check runs first. The overlap check runs only if it
            ' passed, so at most one message is shown.
            If c吹き出し_画面_共通.f_Check公費月途中と月額サービス(請求_利用者情報, .Is日割タイプ, mData.スケジュールデータ.intサービス種類, "") = False Then
                errMsg = c吹き出し_画面_共通.f_Show公費が月途中と月額サービス_メッセージ(請求_利用者情報)

            End If
            If "" = errMsg Then
                errMsg = Is通所系スケジュールの時間重複チェックOK(mData.スケジュールデータ.intサービス種類, mData.スケジュールデータ.FK_事業所, mData.スケジュールデータ.サービス開始_日時, mData.スケジュールデータ.サービス終了_日時)
                ' An overlap message is given a prefix so it can be told apart from the
                ' public-expense message.
                If "" <> errMsg Then errMsg = "スケジュール重複あり - " & errMsg
            End If

            ' On error the message is stored on the schedule and shown, the unit label is cleared
            ' and the schedule is not rebuilt. Without an error, mData gets the newly calculated
            ' schedule.
            If errMsg <> "" Then
                .ErrMsg = errMsg
                With クライアントForm
                    .lblMsg.Text = errMsg
                    .lbl単位数.Text = ""
                    .picタイトル.Refresh()
                End With
            Else
                mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
            End If

        End With

        ' Clearing the flag re-enables the change handlers for the next user action.
        mIsScreen2Dataの処理中 = False
        Return True
    End Function

    ''' <summary>
    ''' Wired to CheckedChanged, it matches only on sender and does not test Checked. An unchecking
    ''' event therefore also writes that unit's times into the start and end boxes.
    ''' </summary>
    Private Sub クライアントForm_単位別サービス提供時間Click(ByVal sender As Object, ByVal e As System.EventArgs)

        With Me.クライアントForm

            If sender.Equals(.radio単位1_提供時間) Then
                .time開始時間.Text = fc.d日付関係.時間HM(m単位1_提供時間_開始_デフォルト値)
                .time終了時間.Text = fc.d日付関係.時間HM(m単位1_提供時間_終了_デフォルト値)
            End If
            If sender.Equals(.radio単位2_提供時間) Then
                .time開始時間.Text = fc.d日付関係.時間HM(m単位2_提供時間_開始_デフォルト値)
                .time終了時間.Text = fc.d日付関係.時間HM(m単位2_提供時間_終了_デフォルト値)
            End If
            If sender.Equals(.radio単位3_提供時間) Then
                .time開始時間.Text = fc.d日付関係.時間HM(m単位3_提供時間_開始_デフォルト値)
                .time終了時間.Text = fc.d日付関係.時間HM(m単位3_提供時間_終了_デフォルト値)
            End If

        End With

    End Sub

    ''' <summary>
    ''' Stores the office's default times and add-on strings before the guard at the With block.
    ''' During initial display the flag is True, so it stops there and leaves checkboxes and times
    ''' alone. When the user picks an office later, it also sets the add-on boxes and times.
    ''' </summary>
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)

        With DirectCast(mData.スケジュールデータ, c月間スケジュール66_予防通所リハ)

            'デフォルト値の取得
            m開始時間_デフォルト値 = jjV2.詳細_介護予防通所リハ_開始時間
            m終了時間_デフォルト値 = jjV2.詳細_介護予防通所リハ_終了時間

            m単位1_提供時間_開始_デフォルト値 = jjV2.詳細_介護予防通所リハ_単位1_開始時間
            m単位1_提供時間_終了_デフォルト値 = jjV2.詳細_介護予防通所リハ_単位1_終了時間
            m単位2_提供時間_開始_デフォルト値 = jjV2.詳細_介護予防通所リハ_単位2_開始時間
            m単位2_提供時間_終了_デフォルト値 = jjV2.詳細_介護予防通所リハ_単位2_終了時間
            m単位3_提供時間_開始_デフォルト値 = jjV2.詳細_介護予防通所リハ_単位3_開始時間
            m単位3_提供時間_終了_デフォルト値 = jjV2.詳細_介護予防通所リハ_単位3_終了時間

            '単位別タイマー
            c吹き出し_月間_16_通所リハ.Set単位別提供時間(クライアントForm.radio単位1_提供時間, クライアントForm.radio単位2_提供時間, クライアントForm.radio単位3_提供時間 _
                                            , m単位1_提供時間_開始_デフォルト値 _
                                            , m単位1_提供時間_終了_デフォルト値 _
                                            , m単位2_提供時間_開始_デフォルト値 _
                                            , m単位2_提供時間_終了_デフォルト値 _
                                            , m単位3_提供時間_開始_デフォルト値 _
                                            , m単位3_提供時間_終了_デフォルト値 _
                                            , .intサービス種類 _
                                            , fc.d日付関係.時間HM(.サービス開始_日時) _
                                            , fc.d日付関係.時間HM(.サービス終了_日時) _
                                             )

            If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(.サービス種類)) AndAlso jjV2.PK_サービス事業者 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(.サービス種類)) Then
                Dim 対象サービス開始日 As DateTime = .サービス開始_日時
                Dim bWeek As Boolean = False

                If データ_週間or月間 = en.吹き出し_週間or月間.週間 OrElse mAdo.isNull_YMD_WeekYMD(.サービス開始_日時) Then
                    'don't care
                ElseIf mAdo.isNull_YMD_WeekYMD(.サービス終了_日時) = False Then
                    '追加は開始日、更新は終了日
                    GoTo END_Get要介護度
                End If
                bWeek = True
                対象サービス開始日 = mData.請求_利用者情報.請求年月_月初

            End If
END_Get要介護度:
            ' These are stored before the early exit, so Value_Changed warnings always compare
            ' against the most recently selected office.
            m事業所評価_デフォルト値 = jjV2.詳細_介護予防通所リハ_事業所評価
            m運動機能_デフォルト値 = jjV2.詳細_介護予防通所リハ_運動器機能
            m栄養改善_デフォルト値 = jjV2.詳細_介護予防通所リハ_栄養改善体制
            m口腔機能_デフォルト値 = jjV2.詳細_介護予防通所リハ_口腔機能

            With クライアントForm

                If mIsScreen2Dataの処理中 = True Then
                    Exit Sub
                End If

                Dim is_自社サービス提供事業所 As Boolean = mCashManager.mJisyaJoho.Is自社_サービス提供事業所(mData.スケジュールデータ.intサービス種類, jjV2.PK_サービス事業者)

                'm運動機能_デフォルト値
                Dim b運動 As Boolean = (2 = fc.ToInt(m運動機能_デフォルト値))
                If b運動 Then
                    If fc.Isサービス提供モード OrElse is_自社サービス提供事業所 Then
                        b運動 = (2 = fc.ToInt(mCashManager.m初期値情報.val対象_66_運動器機能向上))
                    End If
                End If

                'm栄養改善_デフォルト値
                Dim b栄養改善 As Boolean = (2 = fc.ToInt(m栄養改善_デフォルト値))
                If b栄養改善 Then
                    If fc.Isサービス提供モード OrElse is_自社サービス提供事業所 Then
                        b栄養改善 = (2 = fc.ToInt(mCashManager.m初期値情報.val対象_66_栄養改善加算))
                    End If
                End If

                'm口腔機能_デフォルト値
                Dim b口腔 As Boolean = (2 = fc.ToInt(m口腔機能_デフォルト値))
                If b口腔 Then
                    If fc.Isサービス提供モード OrElse is_自社サービス提供事業所 Then
                        b口腔 = (2 = fc.ToInt(mCashManager.m初期値情報.val対象_66_口腔機能向上))
                    End If
                End If

                'm事業所評価_デフォルト値
                Dim b事業所 As Boolean = (2 = fc.ToInt(m事業所評価_デフォルト値))
                If b事業所 Then
                    If fc.Isサービス提供モード OrElse is_自社サービス提供事業所 Then
                        b事業所 = (2 = fc.ToInt(mCashManager.m初期値情報.val対象_66_事業所評価))
                    End If
                End If

                '若年性認知症利用者受入加算
                Dim b若年性認知症 As Boolean = (2 = fc.ToInt(jjV2.f_Get事象優先_事業所体制_若年性認知症利用者受入加算(mData.スケジュールデータ.intサービス種類, 0, True)))
                If b若年性認知症 Then
                    If fc.Isサービス提供モード OrElse is_自社サービス提供事業所 Then
                        b若年性認知症 = mCashManager.m初期値情報.val対象_66_若年性認知症利用者受入加算
                    Else
                        'Case 覚書:事業所情報、サービスなしなし→初期値入力NG(サービス調査でチェックされず)
                        b若年性認知症 = False
                    End If
                End If

                ' The flag is False at this point, so each of the four add-on assignments reaches
                ' Value_Changed and triggers a recalculation.
                .chk運動器機能向上加算.Checked = b運動
                .chk栄養改善加算.Checked = b栄養改善
                .chk口腔機能向上加算.Checked = b口腔
                .chk事業所評価加算.Checked = b事業所
                .chk若年性認知症ケア加算.Checked = b若年性認知症


                ' Times are overwritten only when the office has a non-null default, so a manually
                ' entered time survives otherwise.
                If Not mAdo.isNullDate(m開始時間_デフォルト値) Then
                    .time開始時間.Text = fc.d日付関係.時間HM(m開始時間_デフォルト値)
                End If
                If Not mAdo.isNullDate(m終了時間_デフォルト値) Then
                    .time終了時間.Text = fc.d日付関係.時間HM(m終了時間_デフォルト値)
                End If


            End With
        End With
    End Sub


    ''' <summary>
    ''' Unchecking events are ignored, so switching between monthly and daily billing recalculates
    ''' once, for the button that became checked.
    ''' </summary>
    Private Sub クライアントForm_RadioButton_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        With DirectCast(sender, RadioButton)

            If .Checked = False Then
                Exit Sub
            End If

            If mIsScreen2Dataの処理中 = True Then
                Exit Sub
            End If

            InvokeScreen2Data()
            m事業所リスト.RefreshJigyosyoList()
        End With
    End Sub

    ''' <summary>
    ''' Shared by the four add-on checkboxes and both day combos. A checked add-on whose office
    ''' default does not start with "2" shows a warning, but only when the schedule already has an
    ''' office. The change is kept and the recalculation still runs.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIsScreen2Dataの処理中 = True Then
            Exit Sub
        End If

        With クライアントForm
            If sender.Equals(.chk運動器機能向上加算) Then
                If .chk運動器機能向上加算.Checked AndAlso ("2" <> Mid(m運動機能_デフォルト値, 1, 1)) Then
                    If "" <> mData.スケジュールデータ.FK_事業所 Then ShowMsg("事業所情報の「運動器機能向上体制(" & m運動機能_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                End If
            End If
            If sender.Equals(.chk栄養改善加算) Then
                If .chk栄養改善加算.Checked AndAlso ("2" <> Mid(m栄養改善_デフォルト値, 1, 1)) Then
                    If "" <> mData.スケジュールデータ.FK_事業所 Then ShowMsg("事業所情報の「栄養改善体制(" & m栄養改善_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                End If
            End If
            If sender.Equals(.chk口腔機能向上加算) Then
                If .chk口腔機能向上加算.Checked AndAlso ("2" <> Mid(m口腔機能_デフォルト値, 1, 1)) Then
                    If "" <> mData.スケジュールデータ.FK_事業所 Then ShowMsg("事業所情報の「口腔機能向上体制(" & m口腔機能_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                End If
            End If
            If sender.Equals(.chk事業所評価加算) Then
                If .chk事業所評価加算.Checked AndAlso ("2" <> Mid(m事業所評価_デフォルト値, 1, 1)) Then
                    If "" <> mData.スケジュールデータ.FK_事業所 Then ShowMsg("事業所情報の「事業所評価加算(" & m事業所評価_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                End If
            End If
        End With
        InvokeScreen2Data()
        m事業所リスト.RefreshJigyosyoList()
    End Sub


#End Region

    ''' <summary>
    ''' The time boxes, the young-onset dementia checkbox and the multiple-service radios are not
    ''' wired here.
    ''' </summary>
    Private Sub AddHandler_Sub()

        AddHandler クライアントForm.radio給付単位_１ヶ月.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
        AddHandler クライアントForm.radio給付単位_日割り.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
        AddHandler クライアントForm.chk運動器機能向上加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk栄養改善加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk口腔機能向上加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk事業所評価加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.cmb日割_開始日.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.cmb日割_終了日.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed

        '単位別提供時間
        AddHandler クライアントForm.radio単位1_提供時間.CheckedChanged, AddressOf クライアントForm_単位別サービス提供時間Click
        AddHandler クライアントForm.radio単位2_提供時間.CheckedChanged, AddressOf クライアントForm_単位別サービス提供時間Click
        AddHandler クライアントForm.radio単位3_提供時間.CheckedChanged, AddressOf クライアントForm_単位別サービス提供時間Click

    End Sub


    ''' <summary>
    ''' The base handler runs first, then a recalculation, unless one is already in progress.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If mIsScreen2Dataの処理中 = True Then
            Exit Sub
        End If
        InvokeScreen2Data()
    End Sub

    ''' <summary>
    ''' The base records the click first so that the recalculation sees the updated day list.
    ''' </summary>
    Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)

        If mIsScreen2Dataの処理中 = True Then
            Exit Sub
        End If

        InvokeScreen2Data()

    End Sub

    ''' <summary>
    ''' The day number comes from the button text. A day that has a closing record cancels the click
    ''' and shows its record type.
    ''' </summary>
    Public Overrides Sub クライアントForm_Clickカレンダー日付_クリック前(ByVal sender As MyButton, ByRef isCancel As Boolean)

        Dim iDay As Integer = fc.ToInt(sender._My文字列)
        If m記録_〆 IsNot Nothing AndAlso m記録_〆(iDay) IsNot Nothing Then
            MsgBox(String.Format("{0}日は「〆({1})」記録があるのでクリックできません。", iDay, m記録_〆(iDay)._p記録区分.ToString), MsgBoxStyle.Exclamation)
            isCancel = True
        End If
    End Sub

    '選択的サービス複数実施加算関連
    Private Sub s_set選択的サービス関連()

        ' Makes the multiple-service add-on and the three individual add-ons mutually exclusive.
        ' Focus shows which side the user just acted on. A focused, checked multiple-service radio
        ' clears the three boxes, and a focused, checked box resets the radios to none. The office
        ' evaluation add-on is left out.
        With クライアントForm
            If (.RadioButton6.Checked AndAlso .RadioButton6.Focused) _
                OrElse (.RadioButton7.Checked AndAlso .RadioButton7.Focused) _
                OrElse (.RadioButton8.Checked AndAlso .RadioButton8.Focused) _
                OrElse (.RadioButton9.Checked AndAlso .RadioButton9.Focused) Then
                .chk運動器機能向上加算.Checked = False
                .chk栄養改善加算.Checked = False
                .chk口腔機能向上加算.Checked = False

            ElseIf (.chk運動器機能向上加算.Checked AndAlso .chk運動器機能向上加算.Focused) _
                OrElse (.chk栄養改善加算.Checked AndAlso .chk栄養改善加算.Focused) _
                OrElse (.chk口腔機能向上加算.Checked AndAlso .chk口腔機能向上加算.Focused) Then
                ' RadioButton5 is the "none" option for the multiple-service add-on.
                .RadioButton5.Checked = True
            End If

        End With


    End Sub

End Class
