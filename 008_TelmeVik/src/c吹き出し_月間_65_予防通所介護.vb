''' <summary>
''' Drives the monthly or weekly schedule balloon for one preventive day-care entry. It creates its
''' own form, hands that form's controls to the base class through the 画面_ overrides, and keeps the
''' schedule object in mData in step with the screen. Control events go through handlers into
''' InvokeScreen2Data, which reads the ticks, radios and day range, writes coded values into
''' mData.スケジュールデータ, runs the public-expense and time-overlap checks, and then either shows an error
''' or rebuilds the schedule with its unit count. Every handler shares mIsScreen2Dataの処理中: it starts
''' True so nothing recalculates during New and the initial display, 初期表示処理 clears it, and each
''' recalculation raises it again so nested control events do nothing. Office defaults taken from
''' the selected office cache decide which additions start ticked and which times the three unit
''' radios fill in.
''' </summary>
Public Class c吹き出し_月間_65_予防通所介護
    Inherits c吹き出し_画面_共通

    '******************************************************************
    '吹き出し管理運用マニュアル_共通.docx
    '手順⑥
    '******************************************************************
    Public WithEvents クライアントForm As f吹き出し_65_予防通所介護
    ''' <summary>
    ''' Each 画面_ property below hands the base class the matching control on クライアントForm, so the
    ''' shared balloon logic runs on this form; every getter dereferences クライアントForm, so none may be
    ''' read once クライアントForm_Nothing has cleared it.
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
            Return クライアントForm.time開始時間
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_text終了時間 As MyTime
        Get
            Return クライアントForm.time終了時間
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl時間間隔 As Label
        Get
            Return クライアントForm.lblDuration
        End Get
    End Property
    ''' <summary>
    ''' Returns Nothing for the start-date panel, and the next property does the same for the
    ''' end-date panel; this form exposes no control for either.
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
    Public Overrides ReadOnly Property 画面_給付単位_１ヶ月 As RadioButton
        Get
            Return クライアントForm.radio給付単位_１ヶ月
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_給付単位_日割り As RadioButton
        Get
            Return クライアントForm.radio給付単位_日割り
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_cmb日割_開始日 As ComboBox
        Get
            Return クライアントForm.cmb日割_開始日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_cmb日割_終了日 As ComboBox
        Get
            Return クライアントForm.cmb日割_終了日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl日割_期間 As Label
        Get
            Return クライアントForm.lbl日割り期間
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

    Public Overrides ReadOnly Property 画面_減算指定_職員欠員 As RadioButton
        Get
            Return クライアントForm.radio減算_職員欠員
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_減算指定_定員超過 As RadioButton
        Get
            Return クライアントForm.radio減算_定員超過
        End Get
    End Property

    ''' <summary>
    ''' The numbered controls are mapped by position: RadioButton395, 394 and 393 are the
    ''' service-provision strengthening choices なし, Ⅰ and Ⅱ, so re-creating these form controls must
    ''' keep the mapping.
    ''' </summary>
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


    Public Overrides ReadOnly Property 画面_事業所提供地域 As Panel
        Get
            Return クライアントForm.Panel7
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_中山間地域利用者 As CheckBox
        Get
            Return クライアントForm.CheckBox4
        End Get
    End Property

    ''' <summary>
    ''' RadioButton1 to RadioButton4 stand for staff treatment improvement なし, Ⅰ, Ⅱ and Ⅲ in that
    ''' order.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_なし As RadioButton
        Get
            Return クライアントForm.RadioButton1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅰ As RadioButton
        Get
            Return クライアントForm.RadioButton2
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅱ As RadioButton
        Get
            Return クライアントForm.RadioButton3
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅲ As RadioButton
        Get
            Return クライアントForm.RadioButton4
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_通所_送迎減算 As CheckBox
        Get
            Return クライアントForm.CheckBox5
        End Get
    End Property
    ''' <summary>
    ''' RadioButton5 is the "none" choice of the selective-service group and RadioButton6 to
    ''' RadioButton9 are Ⅰ１, Ⅰ２, Ⅰ３ and Ⅱ; s_set選択的サービス関連 uses these raw names, so both places must
    ''' change together.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_選択的サービス複数実施加算_なし As RadioButton
        Get
            Return クライアントForm.RadioButton5
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_選択的サービス複数実施加算_Ⅰ１ As RadioButton
        Get
            Return クライアントForm.RadioButton6
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_選択的サービス複数実施加算_Ⅰ２ As RadioButton
        Get
            Return クライアントForm.RadioButton7
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_選択的サービス複数実施加算_Ⅰ３ As RadioButton
        Get
            Return クライアントForm.RadioButton8
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_選択的サービス複数実施加算_Ⅱ As RadioButton
        Get
            Return クライアントForm.RadioButton9
        End Get
    End Property

    ''' <summary>
    ''' Casts the schedule held in mData to the preventive day-care schedule type and reads its
    ''' weekday string, so it needs mData, which New builds.
    ''' </summary>
    Public Overrides ReadOnly Property 週間データ用_曜日 As String
        Get
            Dim csv As c月間スケジュール65_予防通所介護 = mData.スケジュールデータ
            Return csv.週間データ用_曜日
        End Get
    End Property
    '=======================================================================================
    Public mData As c吹き出し_データ_共通
    ''' <summary>
    ''' Care level per day of month, filled at indexes 1 to 31 in New from the insurance data; index
    ''' 0 is never set. Createサービス種類別スケジュール reads the entry for the start day.
    ''' </summary>
    Private m要介護度リスト(31) As String
    ''' <summary>
    ''' Provided-form day flags, always sized 0 to 31 in New; indexes 1 to 31 are copied only when a
    ''' list is passed in, otherwise all stay False.
    ''' </summary>
    Private m提供票日付リスト() As Boolean
    ''' <summary>
    ''' Re-entry guard shared by InvokeScreen2Data and the event handlers. It starts True so that
    ''' control events raised while New and 初期表示処理 set up the form are ignored; 初期表示処理 clears it
    ''' just before its single explicit recalculation.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True

    ''' <summary>
    ''' Office defaults stored by クライアントForm_事業所選択後のデフォルト値を設定; the unit times feed the unit radio
    ''' handler, and the addition strings are compared by their first character in
    ''' クライアントForm_Value_Changed.
    ''' </summary>
    Private m開始時間_デフォルト値 As Date
    Private m終了時間_デフォルト値 As Date
    Private m単位1_提供時間_開始_デフォルト値 As Date
    Private m単位1_提供時間_終了_デフォルト値 As Date
    Private m単位2_提供時間_開始_デフォルト値 As Date
    Private m単位2_提供時間_終了_デフォルト値 As Date
    Private m単位3_提供時間_開始_デフォルト値 As Date
    Private m単位3_提供時間_終了_デフォルト値 As Date
    Private m運動機能_デフォルト値 As String
    Private m栄養改善_デフォルト値 As String
    Private m口腔機能_デフォルト値 As String
    Private m事業所評価_デフォルト値 As String

    Private m生活機能向上グループ活動加算_デフォルト値 As String

    ''' <summary>
    ''' Per-day records and lock flags filled ByRef in New; m記録_〆 is indexed by day number in the
    ''' calendar pre-click check and may stay Nothing when there are no records.
    ''' </summary>
    Private m記録_〆() As cデータ_サービス開始終了記録
    Private m記録_入浴介助加算() As cデータ_入浴記録
    Private mIs記録による日付Disable As Boolean
    Private mIs記録による入浴介助加算Disable As Boolean

    Private m記録_機能訓練加算() As cデータ_機能訓練記録01_基本
    Private mIs記録による機能訓練加算Disable As Boolean


    ''' <summary>
    ''' Order matters here: the form is created and stored in Run.クライアントForm before handlers are
    ''' attached and before mData is built from the base control list, and the recalculating
    ''' handlers attached here stay inert because the guard is still True.
    ''' </summary>
    Public Sub New(ByRef iスケジュールデータ As c月間スケジュール65_予防通所介護,
                    ByRef riyosyaInf As c請求_利用者情報,
                    ByRef i提供票_日付リスト() As Boolean,
                    ByVal i中山間地域利用者リスト As List(Of String),
                    ByVal iスケジュール内全事業所リスト As List(Of String))

        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)
        クライアントForm = New f吹き出し_65_予防通所介護
        ' The client form held in Run before this one is kept in Run.SaveクライアントForm before being
        ' replaced.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm

        Me.AddHandler_Sub()

        ' MyBase.CreateControlList is built while クライアントForm already exists, since the 画面_
        ' overrides above all dereference it.
        mData = New c吹き出し_データ_共通(MyBase.CreateControlList, riyosyaInf, iスケジュールデータ, Nothing)

        チェック用中山間地域利用者リスト = i中山間地域利用者リスト
        チェック用スケジュール内全事業所リスト = iスケジュール内全事業所リスト

        ' Uses the day-care balloon's record routine to fill the closing, bathing and
        ' function-training record arrays and their Disable flags ByRef before anything in this
        ' class reads them.
        c吹き出し_月間_15_通所介護.s_Check通所系_記録関連(riyosyaInf, i提供票_日付リスト,
                                                   iスケジュールデータ.intサービス種類,
                                                   iスケジュールデータ.サービス開始_日時,
                                                   m記録_〆, mIs記録による日付Disable,
                                                   m記録_入浴介助加算, mIs記録による入浴介助加算Disable,
                                                   m記録_機能訓練加算, mIs記録による機能訓練加算Disable,
                                                   クライアントForm.dateカレンダー)

        ' With a provided-form list the calendar is locked and days 1 to 31 are copied, so the
        ' caller's array needs at least 32 entries; with Nothing the copy stays all False and the
        ' calendar stays usable.
        ReDim m提供票日付リスト(31)
        If i提供票_日付リスト IsNot Nothing Then
            クライアントForm.dateカレンダー.Enabled = False
            For i65 As Integer = 1 To 31
                m提供票日付リスト(i65) = i提供票_日付リスト(i65)
            Next
        End If

        For i65 As Integer = 1 To 31
            ' Caches each day's care level so that later schedule rebuilds take it from this list
            ' instead of riyosyaInf.
            m要介護度リスト(i65) = riyosyaInf.保険証情報.要介護リスト(i65)
        Next
    End Sub
    ''' <summary>
    ''' Builds a fresh schedule for the given start, end and office cache by copying every addition,
    ''' reduction and day-range field from the current schedule in mData. The care level is picked
    ''' from m要介護度リスト at the index 日付D_Int gives for the start, which must lie in 1 to 31 to find a
    ''' stored value. The pick-up reduction flag is passed as the coded string "2.あり" when set and
    ''' "1.なし" otherwise.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date,
                                                       ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As c請求_基本
        Dim csv65yobo As c月間スケジュール65_予防通所介護 = Nothing
        Dim s要介護度yobo As String
        Dim csv As c月間スケジュール65_予防通所介護 = mData.スケジュールデータ
        s要介護度yobo = m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))

        csv65yobo = New c月間スケジュール65_予防通所介護(fc.ToInt(csv.サービス種類, False),
                                                       True,
                                                       csv.更新キー,
                                                       jjV2,
                                                       mData.請求_利用者情報.公費リスト,
                                                       s要介護度yobo, サービス開始日時, サービス終了日時,
                                                       csv.対象_XX_減算指定,
                                                       csv.有無_運動器機能向上, csv.有無_栄養改善,
                                                       csv.有無_口腔機能向上, csv.有無_事業所評価,
                                                       csv.Is日割タイプ, csv.日割_サービス開始日付, csv.日割_サービス終了日付, csv.日割_月間リスト,
                                                       csv.Is中山間地域_利用者加算,
                                                       csv.対象_XX_サービス提供体制強化,
                                                       csv.Is若年性認知症利用者受入加算,
                                                       csv.有無_生活機能向上グループ活動加算,
                                                       csv.対象_XX_通所_選択的サービス複数実施加算,
                                                        CStr(IIf(加算_通所_送迎減算, "2.あり", "1.なし")), 加算_介護職員処遇改善加算)
        Return csv65yobo
    End Function
    ''' <summary>
    ''' Initialises the controls, shows the calendar only in monthly mode (weekly mode runs
    ''' InitControls_週間 instead), and then loads stored values and recalculates through 初期表示処理.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            Me.InitContorols()
            If Me.データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                Me.InitControls_週間()
            Else
                '月間    
                .dateカレンダー.Visible = True
            End If

        End With
        初期表示処理()
    End Sub
    ''' <summary>
    ''' 画面のクローズ時にForm変数をNothingにすることが必須
    ''' Class変数の寿命をFormが管理するため、サブフォームが表示されている時にメインフォームがクローズするとヌル参照例外発生
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub
    '======================================================================================================================
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    ''' <summary>
    ''' Accepts the data on every call, whatever isNew is; no check is done here.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Compares the ticked additions with the selected office's settings: for each of four
    ''' additions, an office detail starting with "1" together with a ticked box adds an error text
    ''' and makes the result False. All four are checked without stopping early, so errItems can
    ''' hold up to four entries, and it is replaced by a new list on every call.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        Call fc._Assert(iキャッシュ_データ IsNot Nothing, "プロパティ確認：事業所情報がNothing")

        errItems = New List(Of String)
        Dim result As Boolean = True
        Dim ServiceDetails As String = ""               'スケジュールDBに登録する事項(詳細)

        Dim csv As c月間スケジュール65_予防通所介護 = mData.スケジュールデータ

        With iキャッシュ_データ

            '運動器機能向上体制 
            If "1" = Mid(.詳細_介護予防通所介護_運動器機能, 1, 1) Then                                                  '事業所情報なし
                If クライアントForm.chk運動器機能向上加算.Checked Then                                                  '事業所情報なしの状態では、選択不可
                    errItems.Add(Edit事業所プロパティMsg("運動器機能向上体制", "なし"))
                    result = False
                End If
            End If

            '栄養改善体制
            If "1" = Mid(.詳細_介護予防通所介護_栄養改善体制, 1, 1) Then
                If クライアントForm.chk栄養改善加算.Checked Then                                                  '事業所情報なしの状態では、選択不可
                    errItems.Add(Edit事業所プロパティMsg("栄養改善体制", "なし"))
                    result = False
                End If
            End If

            '口腔体制
            If "1" = Mid(.詳細_介護予防通所介護_口腔機能, 1, 1) Then
                If クライアントForm.chk口腔機能向上加算.Checked Then                                                  '事業所情報なしの状態では、選択不可
                    errItems.Add(Edit事業所プロパティMsg("口腔機能向上体制", "なし"))
                    result = False
                End If
            End If

            '生活機能向上グループ活動加算
            If "1" = Mid(.詳細_介護予防通所介護_生活機能向上グループ活動加算, 1, 1) Then
                ' CheckBox1 is the group-activity addition box, checked here against the office's
                ' group-activity detail.
                If クライアントForm.CheckBox1.Checked Then                                                  '事業所情報なしの状態では、選択不可
                    errItems.Add(Edit事業所プロパティMsg("生活機能向上グループ活動加算", "なし"))
                    result = False
                End If
            End If
        End With

        Return result
    End Function
    '月間処理=================================================================================================================
    Sub 初期表示処理()
        ' Loads the stored schedule into the form. With an office key the cache is fetched and the
        ' office-default routine runs, but the guard is still True, so it stops after storing
        ' defaults and the stored ticks set below are not overwritten. Without an office, the unit
        ' radios are set up with no times.
        With クライアントForm
            Dim csv As c月間スケジュール65_予防通所介護 = mData.スケジュールデータ
            Dim cash事業所 As cCashJigyosyo


            If "" <> csv.FK_事業所 Then
                cash事業所 = mCashManager.Get_サービス事業所情報_PK_Key(csv.FK_事業所)
                クライアントForm_事業所選択後のデフォルト値を設定(cash事業所)
            Else
                c吹き出し_月間_16_通所リハ.Set単位別提供時間(.radio単位1_提供時間,
                                                    .radio単位2_提供時間,
                                                    .radio単位3_提供時間,
                                                    Nothing, Nothing, Nothing,
                                                    Nothing, Nothing, Nothing,
                                                    csv.intサービス種類, "", "")
            End If

            ' Selects the whole-month billing radio; with the guard still True the resulting
            ' CheckedChanged does not recalculate.
            .radio給付単位_１ヶ月.Checked = True

            ' A box is ticked when the stored coded value starts with "2", so "2.該当" ticks it and
            ' "1.非該当" leaves it clear, matching the codes InvokeScreen2Data writes back.
            .chk運動器機能向上加算.Checked = ("2" = Mid(csv.有無_運動器機能向上, 1, 1))
            .chk栄養改善加算.Checked = ("2" = Mid(csv.有無_栄養改善, 1, 1))
            .chk口腔機能向上加算.Checked = ("2" = Mid(csv.有無_口腔機能向上, 1, 1))
            .chk事業所評価加算.Checked = ("2" = Mid(csv.有無_事業所評価, 1, 1))


            ' The group-activity value is compared with 2 after fc.ToInt, not by its first
            ' character like the four above.
            .CheckBox1.Checked = (2 = fc.ToInt(csv.有無_生活機能向上グループ活動加算, False))

            ' When records lock the dates, both time boxes and Panel8 are disabled so the user
            ' cannot change them.
            .time開始時間.Enabled = (mIs記録による日付Disable) = False
            .time終了時間.Enabled = (mIs記録による日付Disable) = False
            .Panel8.Enabled = (mIs記録による日付Disable) = False

            初期表示_共通(m提供票日付リスト)


            ' The guard is cleared only now, after every control holds its stored value, so the
            ' explicit call computes once from a complete screen; from here on control events
            ' recalculate by themselves.
            mIsScreen2Dataの処理中 = False
            InvokeScreen2Data()

        End With
        m事業所リスト.RefreshJigyosyoList()
    End Sub
    ''' <summary>
    ''' Central recalculation. A call made while one is running returns at once; otherwise it raises
    ''' the guard, reads the form, writes coded values into the schedule, validates, then shows an
    ''' error or rebuilds the schedule with its unit count, and lowers the guard. It returns True on
    ''' every path.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        If mIsScreen2Dataの処理中 Then Return True
        mIsScreen2Dataの処理中 = True

        ' Runs before the base reads the 選択的 radios and before the checkboxes are read below,
        ' so the coded values stored on the schedule already reflect these exclusions.
        Call s_set選択的サービス関連()
        MyBase.InvokeScreen2Data()

        Dim Msg01 As String = ""
        Dim Is日割 As Boolean = False
        Dim day_from As Integer = 0
        Dim day_to As Integer = 0
        Dim 有無_運動器機能向上 As String
        Dim 有無_栄養改善 As String
        Dim 有無_口腔機能向上 As String
        Dim 有無_事業所評価 As String
        Dim 対象_生活機能向上グループ活動加算 As String
        Dim サービスコード As String
        Dim sTimeFrom As String
        Dim sTimeTo As String
        ' Each addition below starts as "1.非該当" and becomes "2.該当" only when its box is ticked, so
        ' an unticked box always stores the not-applicable code.
        Dim csv As c月間スケジュール65_予防通所介護 = mData.スケジュールデータ
        有無_運動器機能向上 = "1.非該当"
        有無_栄養改善 = "1.非該当"

        有無_口腔機能向上 = "1.非該当"
        有無_事業所評価 = "1.非該当"
        対象_生活機能向上グループ活動加算 = "1.非該当"
        サービスコード = ""
        With クライアントForm
            ' The OK button is disabled at the start of every recalculation; this method never
            ' enables it.
            .btnOK.Enabled = False
            If .radio給付単位_１ヶ月.Checked = True Then
                Is日割 = False
            End If

            ' In day-split mode the range comes from the two combos' SelectedIndex values; in
            ' whole-month mode both stay 0 and Is日割 stays False.
            If .radio給付単位_日割り.Checked = True Then
                Is日割 = True
                day_from = .cmb日割_開始日.SelectedIndex
                day_to = .cmb日割_終了日.SelectedIndex
            End If

            If .chk運動器機能向上加算.Checked Then
                有無_運動器機能向上 = "2.該当"

            End If

            If .chk栄養改善加算.Checked Then
                有無_栄養改善 = "2.該当"
            End If

            If .chk口腔機能向上加算.Checked Then
                有無_口腔機能向上 = "2.該当"
            End If

            If .chk事業所評価加算.Checked Then
                有無_事業所評価 = "2.該当"
            End If

            If .CheckBox1.Checked Then
                対象_生活機能向上グループ活動加算 = "2.該当"
            End If

            If IsDate(.time開始時間.Text) Then
                sTimeFrom = Me.画面_text開始時間.Text
            End If

            If IsDate(.time終了時間.Text) Then
                sTimeTo = Me.画面_text終了時間.Text
            End If

        End With

        csv.Is日割タイプ = Is日割
        csv.日割_サービス開始日付 = day_from
        csv.日割_サービス終了日付 = day_to
        'サービス開始年月系が使用されるケースでは日付は1日で右置換え処理されるので1日～末日の場合1が減じられる
        'それを救済する処理
        csv.日割_日数 = (day_to - day_from)
        ' Example: indexes 3 to 10 give 10 − 3 = 7, plus 1 because the start is above 0, so 8
        ' days; indexes 0 to 30 give 30 with nothing added.
        If day_from > 0 Then
            csv.日割_日数 += 1
        End If

        csv.有無_運動器機能向上 = 有無_運動器機能向上
        csv.有無_栄養改善 = 有無_栄養改善
        csv.有無_口腔機能向上 = 有無_口腔機能向上
        csv.有無_事業所評価 = 有無_事業所評価
        csv.有無_生活機能向上グループ活動加算 = 対象_生活機能向上グループ活動加算
        csv.サービスコード = サービスコード

        Msg01 = ""
        ' The public-expense check runs first and the time overlap with other day-care schedules
        ' is checked only if it passes, so at most one message results and only an overlap gets
        ' the "スケジュール重複あり - " prefix.
        If c吹き出し_画面_共通.f_Check公費月途中と月額サービス(Me.請求_利用者情報, csv.Is日割タイプ, mData.スケジュールデータ.intサービス種類, "") Then
            '真      何もしない
        Else
            Msg01 = c吹き出し_画面_共通.f_Show公費が月途中と月額サービス_メッセージ(Me.請求_利用者情報)
        End If
        If Msg01 = "" Then
            Msg01 = Is通所系スケジュールの時間重複チェックOK(mData.スケジュールデータ.intサービス種類, mData.スケジュールデータ.FK_事業所, mData.スケジュールデータ.サービス開始_日時, mData.スケジュールデータ.サービス終了_日時)
            If Msg01 <> "" Then
                Msg01 = "スケジュール重複あり - " & Msg01
            End If
        End If
        ' On any message the text is stored on the schedule and shown, the unit label is cleared
        ' and the title redrawn; mData keeps the schedule without a rebuild in that case.
        If Msg01 <> "" Then
            csv.ErrMsg = Msg01
            クライアントForm.lblMsg.Text = Msg01
            クライアントForm.lbl単位数.Text = ""
            クライアントForm.picタイトル.Refresh()
        Else
            ' The rebuilt schedule replaces the one in mData, so later reads, including the next
            ' recalculation, work on it.
            mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
        End If

        ' Lowered at the end so the next user change can recalculate.
        mIsScreen2Dataの処理中 = False
        Return True

    End Function
    '月間処理 End============================================================================================================
    Private Sub クライアントForm_単位別サービス提供時間Click(ByVal sender As System.Object,
                                                  ByVal e As System.EventArgs)

        ' Writes the default start and end times of whichever unit radio raised CheckedChanged
        ' into the time boxes, using the defaults stored from the office; it does not test the
        ' guard, so it also runs during setup.
        With クライアントForm
            If sender.Equals(.radio単位1_提供時間) Then
                .time開始時間.Text = fc.d日付関係.時間HM(m単位1_提供時間_開始_デフォルト値, False)
                .time終了時間.Text = fc.d日付関係.時間HM(m単位1_提供時間_終了_デフォルト値, False)
            End If
            If sender.Equals(.radio単位2_提供時間) Then
                .time開始時間.Text = fc.d日付関係.時間HM(m単位2_提供時間_開始_デフォルト値, False)
                .time終了時間.Text = fc.d日付関係.時間HM(m単位2_提供時間_終了_デフォルト値, False)
            End If

            If sender.Equals(.radio単位3_提供時間) Then
                .time開始時間.Text = fc.d日付関係.時間HM(m単位3_提供時間_開始_デフォルト値, False)
                .time終了時間.Text = fc.d日付関係.時間HM(m単位3_提供時間_終了_デフォルト値, False)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Copies the office's default times and addition settings into the デフォルト値 fields and sets up
    ''' the three unit radios with those times. While the guard is raised it stops after storing
    ''' them; otherwise it works out which additions to tick and writes them, plus the default start
    ''' and end times, to the form.
    ''' </summary>
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)

        Dim csv As c月間スケジュール65_予防通所介護 = CType(mData.スケジュールデータ, c月間スケジュール65_予防通所介護)
        With csv
            m開始時間_デフォルト値 = jjV2.詳細_介護予防通所介護_開始時間
            m終了時間_デフォルト値 = jjV2.詳細_介護予防通所介護_終了時間
            m単位1_提供時間_開始_デフォルト値 = jjV2.詳細_介護予防通所介護_単位1_開始時間
            m単位1_提供時間_終了_デフォルト値 = jjV2.詳細_介護予防通所介護_単位1_終了時間
            m単位2_提供時間_開始_デフォルト値 = jjV2.詳細_介護予防通所介護_単位2_開始時間
            m単位2_提供時間_終了_デフォルト値 = jjV2.詳細_介護予防通所介護_単位2_終了時間
            m単位3_提供時間_開始_デフォルト値 = jjV2.詳細_介護予防通所介護_単位3_開始時間
            m単位3_提供時間_終了_デフォルト値 = jjV2.詳細_介護予防通所介護_単位3_終了時間
            c吹き出し_月間_16_通所リハ.Set単位別提供時間(クライアントForm.radio単位1_提供時間,
                                                     クライアントForm.radio単位2_提供時間,
                                                     クライアントForm.radio単位3_提供時間,
                                                     m単位1_提供時間_開始_デフォルト値,
                                                     m単位1_提供時間_終了_デフォルト値,
                                                     m単位2_提供時間_開始_デフォルト値,
                                                     m単位2_提供時間_終了_デフォルト値,
                                                     m単位3_提供時間_開始_デフォルト値,
                                                     m単位3_提供時間_終了_デフォルト値,
                                                     .intサービス種類,
                                                     fc.d日付関係.時間HM(.サービス開始_日時, False),
                                                    fc.d日付関係.時間HM(.サービス終了_日時, False))

            Dim chk若年性認知症ケア加算 As Boolean
            Dim chk運動器機能向上加算 As Boolean
            Dim chk栄養改善加算 As Boolean
            Dim chk口腔機能向上加算 As Boolean
            Dim chk事業所評価加算 As Boolean
            Dim chkグループ活動加算 As Boolean
            Dim sサービス開始日時 As Date

            With クライアントForm
                If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(csv.サービス種類, False)) Then
                    If jjV2.PK_サービス事業者 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(csv.サービス種類, False)) Then
                        sサービス開始日時 = csv.サービス開始_日時
                        Dim bIs他事業所 As Boolean = False
                        If データ_週間or月間 = en.吹き出し_週間or月間.週間 OrElse
                            mAdo.isNull_YMD_WeekYMD(csv.サービス開始_日時) OrElse
                            mAdo.isNull_YMD_WeekYMD(csv.サービス終了_日時) Then
                            bIs他事業所 = True
                            sサービス開始日時 = mData.請求_利用者情報.請求年月_月初
                        End If
                    End If
                End If
                m事業所評価_デフォルト値 = jjV2.詳細_介護予防通所介護_事業所評価

                m運動機能_デフォルト値 = jjV2.詳細_介護予防通所介護_運動器機能
                m栄養改善_デフォルト値 = jjV2.詳細_介護予防通所介護_栄養改善体制
                m口腔機能_デフォルト値 = jjV2.詳細_介護予防通所介護_口腔機能

                m生活機能向上グループ活動加算_デフォルト値 = jjV2.詳細_介護予防通所介護_生活機能向上グループ活動加算

                ' Exits here during initial display or a running recalculation, leaving the form's
                ' ticks untouched.
                If mIsScreen2Dataの処理中 Then Exit Sub

                Dim Is自社事業所 As Boolean
                Is自社事業所 = mCashManager.mJisyaJoho.Is自社_サービス提供事業所(csv.intサービス種類, jjV2.PK_サービス事業者)
                ' An addition is ticked only when the office default equals 2; then, in
                ' service-provision mode or for the company's own office, the program's
                ' initial-value setting decides instead. Example: office default 2 with initial
                ' value 1 in provision mode leaves the box clear.
                chk運動器機能向上加算 = (2 = fc.ToInt(m運動機能_デフォルト値, False))
                If chk運動器機能向上加算 = True Then
                    If fc.Isサービス提供モード Or Is自社事業所 Then
                        chk運動器機能向上加算 = (2 = fc.ToInt(mCashManager.m初期値情報.val対象_65_運動器機能向上, False))
                    End If
                End If

                chk栄養改善加算 = (2 = fc.ToInt(m栄養改善_デフォルト値, False))
                If chk栄養改善加算 = True Then
                    If fc.Isサービス提供モード Or Is自社事業所 Then
                        chk栄養改善加算 = (2 = fc.ToInt(mCashManager.m初期値情報.val対象_65_栄養改善加算, False))
                    End If
                End If


                chk口腔機能向上加算 = (2 = fc.ToInt(m口腔機能_デフォルト値, False))

                If chk口腔機能向上加算 = True Then
                    If fc.Isサービス提供モード Or Is自社事業所 Then
                        chk口腔機能向上加算 = (2 = fc.ToInt(mCashManager.m初期値情報.val対象_65_口腔機能向上, False))
                    End If
                End If
                chk事業所評価加算 = (2 = fc.ToInt(m事業所評価_デフォルト値, False))
                If chk事業所評価加算 = True Then
                    If fc.Isサービス提供モード Or Is自社事業所 Then
                        chk事業所評価加算 = (2 = fc.ToInt(mCashManager.m初期値情報.val対象_65_事業所評価, False))
                    End If
                End If

                ' The young-onset dementia addition follows the same pattern but is forced off
                ' when neither service-provision mode nor the own office applies.
                chk若年性認知症ケア加算 = (2 = fc.ToInt(jjV2.f_Get事象優先_事業所体制_若年性認知症利用者受入加算(csv.intサービス種類, 0, True), False))
                If chk若年性認知症ケア加算 = True Then
                    If fc.Isサービス提供モード Or Is自社事業所 Then
                        chk若年性認知症ケア加算 = mCashManager.m初期値情報.val対象_65_若年性認知症利用者受入加算
                    Else
                        chk若年性認知症ケア加算 = False
                    End If
                End If

                ' Group activity is ticked only when its office default is 2 and none of the
                ' exercise, nutrition or oral additions ended up ticked; default 2 with nutrition
                ' ticked gives False, keeping it exclusive of those three.
                chkグループ活動加算 = Not (2 <> fc.ToInt(m生活機能向上グループ活動加算_デフォルト値, False) _
                    OrElse chk運動器機能向上加算 OrElse chk栄養改善加算 OrElse chk口腔機能向上加算)

                If chkグループ活動加算 = True Then
                    If fc.Isサービス提供モード Or Is自社事業所 Then
                        chkグループ活動加算 = (2 = fc.ToInt(mCashManager.m初期値情報.val対象_65_グループ活動加算, False))
                    End If
                End If

                ' The guard is lowered here, so each change to a box wired in AddHandler_Sub
                ' raises クライアントForm_Value_Changed and a recalculation.
                .chk運動器機能向上加算.Checked = chk運動器機能向上加算
                .chk栄養改善加算.Checked = chk栄養改善加算
                .chk口腔機能向上加算.Checked = chk口腔機能向上加算
                .chk事業所評価加算.Checked = chk事業所評価加算
                .chk若年性認知症ケア加算.Checked = chk若年性認知症ケア加算


                .CheckBox1.Checked = chkグループ活動加算

                ' Start and end times are written only when the office has a non-null time;
                ' otherwise the boxes keep what they showed.
                If Not mAdo.isNullDate(m開始時間_デフォルト値) Then
                    .time開始時間.Text = fc.d日付関係.時間HM(m開始時間_デフォルト値, False)
                End If
                If Not mAdo.isNullDate(m終了時間_デフォルト値) Then
                    .time終了時間.Text = fc.d日付関係.時間HM(m終了時間_デフォルト値, False)
                End If
            End With
        End With

    End Sub
    ''' <summary>
    ''' Reacts only to the radio that became checked, so switching between whole-month and day-split
    ''' recalculates once, not twice, and then refreshes the office list.
    ''' </summary>
    Private Sub クライアントForm_RadioButton_Changed(ByVal sender As System.Object,
                                 ByVal e As System.EventArgs)
        Dim r As RadioButton = CType(sender, RadioButton)
        If r.Checked = False Then
            Exit Sub
        End If
        'Checked==Trueの場合のみ続行する

        '既に最新の判定がなされており、反映されているならば、処理をスキップ
        If mIsScreen2Dataの処理中 Then Exit Sub
        InvokeScreen2Data()

        Call m事業所リスト.RefreshJigyosyoList()


    End Sub
    ''' <summary>
    ''' Handles the addition boxes and both day-split combos. Ticking an addition whose office
    ''' setting does not start with "2" warns the user when an office is selected, but the tick
    ''' stays. Combo changes match no branch and go straight to recalculation and the office list
    ''' refresh.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As System.Object,
                                         ByVal e As System.EventArgs)
        If mIsScreen2Dataの処理中 Then Exit Sub

        With クライアントForm
            If sender.Equals(.chk運動器機能向上加算) Then
                If .chk運動器機能向上加算.Checked Then
                    If "2" <> Mid(m運動機能_デフォルト値, 1, 1) Then
                        If mData.スケジュールデータ.FK_事業所 <> "" Then
                            ShowMsg("事業所情報の「運動器機能向上体制(" & m運動機能_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If
            If sender.Equals(.chk栄養改善加算) Then
                If .chk栄養改善加算.Checked Then
                    If "2" <> Mid(m栄養改善_デフォルト値, 1, 1) Then
                        If mData.スケジュールデータ.FK_事業所 <> "" Then
                            ShowMsg("事業所情報の「栄養改善体制(" & m栄養改善_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If
            If sender.Equals(.chk口腔機能向上加算) Then
                If .chk口腔機能向上加算.Checked Then
                    If "2" <> Mid(m口腔機能_デフォルト値, 1, 1) Then
                        If mData.スケジュールデータ.FK_事業所 <> "" Then
                            ShowMsg("事業所情報の「口腔機能向上体制(" & m口腔機能_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If
            If sender.Equals(.chk事業所評価加算) Then
                If .chk事業所評価加算.Checked Then
                    If "2" <> Mid(m事業所評価_デフォルト値, 1, 1) Then
                        If mData.スケジュールデータ.FK_事業所 <> "" Then
                            ShowMsg("事業所情報の「事業所評価加算(" & m事業所評価_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If

            If sender.Equals(.CheckBox1) Then
                If .CheckBox1.Checked Then
                    If "2" <> Mid(m生活機能向上グループ活動加算_デフォルト値, 1, 1) Then
                        If mData.スケジュールデータ.FK_事業所 <> "" Then
                            ShowMsg("事業所情報の「生活機能向上グループ活動加算(" & m生活機能向上グループ活動加算_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If

        End With

        InvokeScreen2Data()

        Call m事業所リスト.RefreshJigyosyoList()

    End Sub
    ''' <summary>
    ''' The billing radios, the four addition boxes, CheckBox1 and both day-split combos go to
    ''' recalculating handlers, while the three unit radios only refill the times; no other control
    ''' is wired here.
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

        AddHandler クライアントForm.radio単位1_提供時間.CheckedChanged, AddressOf クライアントForm_単位別サービス提供時間Click
        AddHandler クライアントForm.radio単位2_提供時間.CheckedChanged, AddressOf クライアントForm_単位別サービス提供時間Click
        AddHandler クライアントForm.radio単位3_提供時間.CheckedChanged, AddressOf クライアントForm_単位別サービス提供時間Click

        AddHandler クライアントForm.CheckBox1.CheckedChanged, AddressOf クライアントForm_Value_Changed
    End Sub
    ''' <summary>
    ''' The base class handles the time edit first, then a recalculation runs unless the guard is
    ''' raised, so times written during setup or inside a recalculation start no nested one.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(ByVal sender As Object,
                                                   ByVal e As System.EventArgs)
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If mIsScreen2Dataの処理中 = False Then
            InvokeScreen2Data()
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for a calendar click: the base updates the day selection, then the schedule is
    ''' recalculated when no recalculation is running.
    ''' </summary>
    Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar,
                                           ByVal clickDate As Date, ByVal dayList() As Boolean)
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If mIsScreen2Dataの処理中 = False Then
            InvokeScreen2Data()
        End If
    End Sub
    ''' <summary>
    ''' Blocks a day that has a closing record: the button's text gives the day number used as the
    ''' index into m記録_〆, and when that array is Nothing every day stays clickable.
    ''' </summary>
    Public Overrides Sub クライアントForm_Clickカレンダー日付_クリック前(ByVal sender As MyButton, ByRef isCancel As Boolean)
        Dim iX As Integer = fc.ToInt(sender._My文字列, False)
        If m記録_〆 IsNot Nothing Then
            If m記録_〆(iX) IsNot Nothing Then
                MsgBox(String.Format("{0}日は「〆({1})」記録があるのでクリックできません。",
                                     iX, m記録_〆(iX)._p記録区分.ToString),
                   MsgBoxStyle.Exclamation)
                isCancel = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' 選択的サービス複数実施加算が選択されている場合、
    ''' 個別の有無を一旦すべてFalseにして再設定する処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub s_set選択的サービス関連()
        ' Acts only on a control that is both ticked and focused, that is, one the user just used;
        ' ticks set by code without focus change nothing. A focused selective-service radio clears
        ' the three individual additions and the group box, a focused group box clears the three
        ' and resets selective service to none, and a focused individual addition resets selective
        ' service to none and clears the group box.
        With クライアントForm
            If (.RadioButton6.Checked AndAlso
                .RadioButton6.Focused) OrElse
                (.RadioButton7.Checked AndAlso
                .RadioButton7.Focused) OrElse
                (.RadioButton8.Checked AndAlso
                .RadioButton8.Focused) OrElse
                (.RadioButton9.Checked AndAlso
                .RadioButton9.Focused) OrElse
                (.CheckBox1.Checked AndAlso
                .CheckBox1.Focused) Then

                .chk運動器機能向上加算.Checked = False
                .chk栄養改善加算.Checked = False
                .chk口腔機能向上加算.Checked = False
                If .CheckBox1.Checked AndAlso
                    .CheckBox1.Focused Then
                    .RadioButton5.Checked = True
                Else
                    .CheckBox1.Checked = False
                End If
            ElseIf (.chk運動器機能向上加算.Checked AndAlso
                .chk運動器機能向上加算.Focused) OrElse
                (.chk栄養改善加算.Checked AndAlso
                .chk栄養改善加算.Focused) OrElse
                (.chk口腔機能向上加算.Checked AndAlso
                .chk口腔機能向上加算.Focused) Then

                .RadioButton5.Checked = True
                .CheckBox1.Checked = False
            End If
        End With
    End Sub

End Class
