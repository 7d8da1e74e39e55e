' Drives the day-care schedule balloon: it binds an f吹き出し_15_通所介護 form to the shared balloon base
' class, restores and edits the addition settings, and rebuilds the schedule when they change. The
' constructor creates the form, registers handlers, builds mData and collects the per-day records
' that lock dates and additions. クライアントForm_Myプログラム開始 then runs 初期表示処理, which fills controls from
' the stored codes before clearing mIsScreen2Dataの処理中. After that, every handled change goes
' through InvokeScreen2Data. That method writes the control states back as codes, checks for time
' overlaps and replaces mData.スケジュールデータ with a recalculated schedule.
Option Strict Off
Option Explicit On

''' <summary>
''' Each 画面_ property below hands one control of the client form to the base class, so the base
''' logic works on this form without knowing its layout.
''' </summary>
Public Class c吹き出し_月間_15_通所介護
    Inherits c吹き出し_画面_共通
    ''' <summary>
    ''' Created in the constructor and published through Run.クライアントForm; クライアントForm_Nothing clears
    ''' it.
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_15_通所介護
    Public mData As c吹き出し_データ_共通
    ''' <summary>
    ''' Indexed by day of month 1–31; index 0 is never filled here. The constructor copies it from
    ''' the insurance card, and Createサービス種類別スケジュール picks the entry for the day a new schedule
    ''' starts.
    ''' </summary>
    Private m要介護度リスト(31) As String
    ''' <summary>
    ''' Day flags for the provision sheet, indices 0–31. They are copied for days 1–31 only when the
    ''' caller supplies a list; otherwise they stay all False. 初期表示処理 passes them to 初期表示_共通.
    ''' </summary>
    Private m提供票日付リスト() As Boolean
    Private m対象年月1日 As Date
    Private mIs新規スケジュール As Boolean
    ''' <summary>
    ''' Starts True so that the CheckedChanged events raised while controls are filled, and any
    ''' raised before mData exists, are ignored. 初期表示処理 sets it False once the display is built.
    ''' InvokeScreen2Data also raises it for its own duration to block re-entry from the events it
    ''' causes.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True
    ''' <summary>
    ''' When True, the provider-selection defaults force every addition to "1.なし", and
    ''' s_set療養通所事業所のための有効無効 disables and clears the addition controls.
    ''' </summary>
    Private m施設区分_優先療養型通所介護_デフォルト値 As Boolean
    Private m開始時間_デフォルト値 As Date
    Private m終了時間_デフォルト値 As Date
    ''' <summary>
    ''' Times for the three unit radio buttons; checking a unit button copies its pair into the
    ''' start and end time fields.
    ''' </summary>
    Private m単位1_提供時間_開始_デフォルト値 As Date
    Private m単位1_提供時間_終了_デフォルト値 As Date
    Private m単位2_提供時間_開始_デフォルト値 As Date
    Private m単位2_提供時間_終了_デフォルト値 As Date
    Private m単位3_提供時間_開始_デフォルト値 As Date
    Private m単位3_提供時間_終了_デフォルト値 As Date
    ''' <summary>
    ''' Only its first character is used: "2" lets check日常生活上の世話 tick the daily-care box for long
    ''' stays and suppresses the warning in クライアントForm_Value_Changed.
    ''' </summary>
    Private m時間延長体制_デフォルト値 As String
    ''' <summary>
    ''' These provider settings are compared by first character in クライアントForm_Value_Changed to warn
    ''' when the user ticks an addition the provider is not set up for.
    ''' </summary>
    Private m個別機能訓練_デフォルト値 As String
    Private m入浴介助_デフォルト値 As String
    Private m栄養マネジメント_デフォルト値 As String
    Private m認知症ケア_デフォルト値 As String
    Private m口腔機能_デフォルト値 As String
    Private mサービス提供体制加算 As String
    ''' <summary>
    ''' Arrays 0–31 indexed by day of the billing month, filled by s_Check通所系_記録関連. The Disable
    ''' flags become True when a chosen day already has the matching record, and 初期表示処理 uses them to
    ''' lock the related controls.
    ''' </summary>
    Private m記録_〆() As cデータ_サービス開始終了記録
    Private m記録_入浴介助加算() As cデータ_入浴記録
    Private mIs記録による日付Disable As Boolean
    Private mIs記録による入浴介助加算Disable As Boolean
    Private m記録_機能訓練加算() As cデータ_機能訓練記録01_基本
    Private mIs記録による機能訓練加算Disable As Boolean

    Overrides ReadOnly Property 画面_base背景 As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.base背景
        End Get
    End Property
    Overrides ReadOnly Property 画面_picタイトル As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.picタイトル
        End Get
    End Property
    Overrides ReadOnly Property 画面_lblサービス種類タイトル As Label
        Get
            Return クライアントForm.lblサービス種類タイトル
        End Get
    End Property
    Overrides ReadOnly Property 画面_dateカレンダー As MyCalendar
        Get
            Return クライアントForm.dateカレンダー
        End Get
    End Property

    Overrides ReadOnly Property 画面_text開始時間 As MyTime
        Get
            Return クライアントForm.time開始時間
        End Get
    End Property
    Overrides ReadOnly Property 画面_text終了時間 As MyTime
        Get
            Return クライアントForm.time終了時間
        End Get
    End Property
    Overrides ReadOnly Property 画面_lbl時間間隔 As Label
        Get
            Return クライアントForm.lblDuration
        End Get
    End Property
    ''' <summary>
    ''' This form has no start-day or end-day panel, so both properties return Nothing.
    ''' </summary>
    Overrides ReadOnly Property 画面_lbl開始日 As My3Dパネル
        Get
            Return Nothing
        End Get
    End Property
    Overrides ReadOnly Property 画面_lbl終了日 As My3Dパネル
        Get
            Return Nothing
        End Get
    End Property
    Overrides ReadOnly Property 画面_lblMsg As System.Windows.Forms.Label
        Get
            Return クライアントForm.lblMsg
        End Get
    End Property
    Overrides ReadOnly Property 画面_lbl単位数 As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl単位数
        End Get
    End Property
    Overrides ReadOnly Property 画面_lbl事業所名称 As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl事業所名称
        End Get
    End Property
    Overrides ReadOnly Property 画面_OK_ボタン As Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property
    Overrides ReadOnly Property 画面_Cancel_ボタン As Button
        Get
            Return クライアントForm.btnCancel
        End Get
    End Property
    Overrides ReadOnly Property 画面_削除_ボタン As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn削除
        End Get
    End Property

    Overrides ReadOnly Property 画面_ツールチップ As System.Windows.Forms.ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property

    Overrides ReadOnly Property 画面_若年性認知症利用者受入加算 As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.chk若年性認知症ケア加算
        End Get
    End Property
    Overrides ReadOnly Property 画面_減算指定_なし As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio減算_なし
        End Get
    End Property
    Overrides ReadOnly Property 画面_減算指定_職員欠員 As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio減算_職員欠員
        End Get
    End Property
    Overrides ReadOnly Property 画面_減算指定_定員超過 As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio減算_定員超過
        End Get
    End Property

    ''' <summary>
    ''' The service-provision reinforcement levels map to generically named designer controls
    ''' (なし=395, Ⅰ=394, Ⅱ=393, Ⅲ=91). If the form's buttons are renamed or reordered, this mapping
    ''' must change too.
    ''' </summary>
    Overrides ReadOnly Property 画面_サービス提供強化加算_なし As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton395
        End Get
    End Property
    Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton394
        End Get
    End Property
    Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton393
        End Get
    End Property
    Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅲ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton91
        End Get
    End Property
    Overrides ReadOnly Property 画面_事業所提供地域 As Panel
        Get
            Return クライアントForm.Panel8
        End Get
    End Property
    Overrides ReadOnly Property 画面_中山間地域利用者 As CheckBox
        Get
            Return クライアントForm.CheckBox4
        End Get
    End Property
    Overrides ReadOnly Property 画面_介護職員処遇改善加算_なし As RadioButton
        Get
            Return クライアントForm.RadioButton1
        End Get
    End Property
    Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅰ As RadioButton
        Get
            Return クライアントForm.RadioButton2
        End Get
    End Property
    Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅱ As RadioButton
        Get
            Return クライアントForm.RadioButton3
        End Get
    End Property
    Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅲ As RadioButton
        Get
            Return クライアントForm.RadioButton4
        End Get
    End Property
    Overrides ReadOnly Property 画面_通所_送迎減算 As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox5
        End Get
    End Property
    ''' <summary>
    ''' Casts mData.スケジュールデータ to the day-care schedule type; the constructor always stores that type
    ''' there.
    ''' </summary>
    Overrides ReadOnly Property 週間データ用_曜日() As String
        Get
            Return CType(mData.スケジュールデータ, c月間スケジュール15_通所介護).週間データ用_曜日
        End Get
    End Property

    ''' <summary>
    ''' Builds a new schedule for the given start and end. It copies the current schedule's addition
    ''' codes and deduction and reinforcement settings, the care level for the start day, and the
    ''' pickup-deduction flag turned into "2.あり" or "1.なし".
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(サービス開始日時 As Date, サービス終了日時 As Date, jjV2 As cCashJigyosyo) As c請求_基本
        Dim w月間 As c月間スケジュール15_通所介護 = Nothing
        Dim w_要介護度 As String
        With CType(mData.スケジュールデータ, c月間スケジュール15_通所介護)
            ' For example, a start on the 15th reads m要介護度リスト(15).
            w_要介護度 = m要介護度リスト(d日付関係.日付D_Int(サービス開始日時))
            w月間 = New c月間スケジュール15_通所介護(fc.ToInt(.サービス種類, False), True, .更新キー, jjV2, mData.請求_利用者情報.公費リスト,
                                   サービス開始日時, サービス終了日時, w_要介護度, .有無_日常生活上の世話, .有無_入浴介助, .有無_機能訓練, .有無_栄養マネジメント,
                                       .有無_口腔機能向上, .対象_XX_減算指定, .対象_XX_サービス提供体制強化, .Is中山間地域_利用者加算, .Is若年性認知症利用者受入加算,
                                       CType(IIf(加算_通所_送迎減算, "2.あり", "1.なし"), String), 加算_介護職員処遇改善加算)
        End With
        Return w月間
    End Function
    ''' <summary>
    ''' Order matters here. The form must exist before handlers are added and before
    ''' CreateControlList reads its controls. Handlers are attached while mData is still Nothing,
    ''' which is harmless only because mIsScreen2Dataの処理中 starts True.
    ''' </summary>
    Public Sub New(ByRef iスケジュールデータ As c月間スケジュール15_通所介護, ByRef riyosyaInf As c請求_利用者情報, ByRef i提供票_日付リスト() As Boolean,
                   i中山間地域利用者リスト As List(Of String), iスケジュール内全事業所リスト As List(Of String), is新規スケジュール As Boolean)
        Dim w_i As Integer

        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)
        クライアントForm = New f吹き出し_15_通所介護
        ' The previously active form is kept in Run.SaveクライアントForm before this one replaces it.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        AddHandler_Sub()

        mData = New c吹き出し_データ_共通(CreateControlList(), riyosyaInf, iスケジュールデータ, Nothing)

        mIs新規スケジュール = is新規スケジュール

        ' Fills the record arrays and Disable flags through ByRef arguments, and may show a
        ' message box listing the locked items before the form is displayed.
        s_Check通所系_記録関連(riyosyaInf, i提供票_日付リスト, iスケジュールデータ.intサービス種類, iスケジュールデータ.サービス開始_日時,
                               m記録_〆, mIs記録による日付Disable, m記録_入浴介助加算, mIs記録による入浴介助加算Disable,
                               m記録_機能訓練加算, mIs記録による機能訓練加算Disable, クライアントForm.dateカレンダー)

        チェック用中山間地域利用者リスト = i中山間地域利用者リスト
        チェック用スケジュール内全事業所リスト = iスケジュール内全事業所リスト
        m提供票日付リスト = New Boolean(31) {}

        Dim i As Integer

        ' A supplied provision-date list fixes the days, so the calendar is disabled and the list
        ' copied for days 1–31.
        If i提供票_日付リスト Is Nothing = False Then
            クライアントForm.dateカレンダー.Enabled = False
            For i = 1 To 31
                m提供票日付リスト(i) = i提供票_日付リスト(i)
            Next
        End If

        ' Reads indices 1–31, so 要介護リスト must have at least 32 entries.
        For w_i = 1 To 31
            m要介護度リスト(w_i) = riyosyaInf.保険証情報.要介護リスト(w_i)
        Next

        m対象年月1日 = riyosyaInf.請求年月_月初
    End Sub
    ''' <summary>
    ''' Prepares the controls, switching to the weekly layout or showing the calendar for monthly
    ''' use, then restores the saved values through 初期表示処理.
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

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Compares four addition controls with the provider settings. For each setting whose first
    ''' character is "1", a ticked matching control adds one message and makes the result False.
    ''' Example: 入浴介助 "1.なし" with the bath box ticked gives one item and False. errItems is always
    ''' replaced with a new list.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        fc._Assert(iキャッシュ_データ IsNot Nothing, "プロパティ確認：事業所情報がNothing")
        errItems = New List(Of String)
        Dim w_ret = True

        '見出し用文字列
        Dim w As String = "減算指定"
        Dim pn As c月間スケジュール15_通所介護 = CType(mData.スケジュールデータ, c月間スケジュール15_通所介護)

        With iキャッシュ_データ
            If "1" = Mid(.詳細_通所介護_機能訓練体制, 1, 1) Then
                If クライアントForm.radio個別機能訓練加算_Ⅰ.Checked OrElse クライアントForm.radio個別機能訓練加算_Ⅱ.Checked OrElse クライアントForm.radio個別機能訓練加算_ⅠとⅡ.Checked Then
                    errItems.Add(Edit事業所プロパティMsg("個別機能訓練加算", "なし"))
                    w_ret = False
                End If
            End If
            If "1" = Mid(.詳細_通所介護_入浴介助, 1, 1) Then
                If クライアントForm.chk入浴介助加算.Checked Then
                    errItems.Add(Edit事業所プロパティMsg("入浴介助加算", "なし"))
                    w_ret = False
                End If
            End If
            If "1" = Mid(.詳細_通所介護_栄養マネジメント体制, 1, 1) Then
                If クライアントForm.chk栄養マネジメント加算.Checked Then
                    errItems.Add(Edit事業所プロパティMsg("栄養改善加算", "なし"))
                    w_ret = False
                End If
            End If
            If "1" = Mid(.詳細_通所介護_口腔機能, 1, 1) Then
                If クライアントForm.chk口腔機能向上加算.Checked Then
                    errItems.Add(Edit事業所プロパティMsg("口腔機能向上加算", "なし"))

                    w_ret = False
                End If
            End If
        End With

        Return w_ret
    End Function

    ''' <summary>
    ''' Restores the display from the stored schedule, then recalculates once and applies the record
    ''' locks.
    ''' </summary>
    Public Sub 初期表示処理()
        With クライアントForm
            .lbl施設等の区分.Text = ""

            Dim pn As c月間スケジュール15_通所介護 = CType(mData.スケジュールデータ, c月間スケジュール15_通所介護)
            Dim jjV2 As cCashJigyosyo


            ' Applying the provider defaults here does not change the addition checkboxes.
            ' mIsScreen2Dataの処理中 is still True, so クライアントForm_事業所選択後のデフォルト値を設定 returns before
            ' setting them, and the stored codes below decide them instead.
            If pn.FK_事業所 <> "" Then
                jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(pn.FK_事業所)
                クライアントForm_事業所選択後のデフォルト値を設定(jjV2)
                .lbl施設等の区分.Text = jjV2.詳細_通所介護_施設区分(mData.請求_利用者情報.請求年月_月初)
            Else
                ' With no provider chosen, the unit buttons are set up with DateTime.MinValue for
                ' every time.
                c吹き出し_月間_16_通所リハ.Set単位別提供時間(.radio単位1_提供時間, .radio単位2_提供時間, .radio単位3_提供時間, DateTime.MinValue, DateTime.MinValue, DateTime.MinValue, DateTime.MinValue, DateTime.MinValue, DateTime.MinValue, pn.intサービス種類, "", "")
            End If

            ' Each box follows the first character of its stored code. For example, 有無_機能訓練
            ' "4.加算Ⅱ" selects the Ⅱ radio, and a "1" or empty code leaves なし, which is set first.
            .chk日常生活上の世話.Checked = "2" = Mid(pn.有無_日常生活上の世話, 1, 1)

            '個別機能訓練加算　既存の処理では権限等や事業所からの設定を見ていないため上書きで対応
            .radio個別機能訓練加算_なし.Checked = True
            .radio個別機能訓練加算_Ⅰ.Checked = "3" = Mid(pn.有無_機能訓練, 1, 1)
            .radio個別機能訓練加算_Ⅱ.Checked = "4" = Mid(pn.有無_機能訓練, 1, 1)
            .radio個別機能訓練加算_ⅠとⅡ.Checked = "5" = Mid(pn.有無_機能訓練, 1, 1)

            .chk入浴介助加算.Checked = "2" = Mid(pn.有無_入浴介助, 1, 1)
            .chk栄養マネジメント加算.Checked = "2" = Mid(pn.有無_栄養マネジメント, 1, 1)
            .chk口腔機能向上加算.Checked = "2" = Mid(pn.有無_口腔機能向上, 1, 1)

            初期表示_共通(m提供票日付リスト)

            ' The flag is cleared before the call, or InvokeScreen2Data would return at once
            ' without recalculating.
            mIsScreen2Dataの処理中 = False
            InvokeScreen2Data()


            ' Only a new schedule in service-provision mode has its daily-care box worked out from
            ' the current times.
            If fc.Isサービス提供モード Then
                If mIs新規スケジュール Then
                    check日常生活上の世話()
                End If
            End If

            ' s_set療養通所事業所のための有効無効 can enable every addition control, so the record-based disables
            ' must come after it to take effect.
            s_set療養通所事業所のための有効無効()
            '入浴補助加算設定後
            .chk入浴介助加算.Enabled = Not mIs記録による入浴介助加算Disable
            .Panel3.Enabled = Not mIs記録による機能訓練加算Disable

            .time開始時間.Enabled = Not mIs記録による日付Disable
            .time終了時間.Enabled = Not mIs記録による日付Disable
            .Panel7.Enabled = Not mIs記録による日付Disable
            .chk日常生活上の世話.Enabled = Not mIs記録による日付Disable
        End With

        m事業所リスト.RefreshJigyosyoList()

    End Sub
    ''' <summary>
    ''' Reads the controls back into the schedule's code strings (for example a ticked bath box
    ''' gives "2.あり" and an unticked one "1.なし"), clears サービスコード, then runs the overlap check. On
    ''' overlap it shows the message and blanks the unit count. Otherwise it replaces
    ''' mData.スケジュールデータ with the recalculated schedule. Returns True in every path shown.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean

        ' Returns at once while the initial display is being built or while an earlier call is
        ' still running.
        If mIsScreen2Dataの処理中 Then Return True

        mIsScreen2Dataの処理中 = True

        MyBase.InvokeScreen2Data()
        Dim w_W_開始時間 As String = ""
        Dim w_事業所_予備項目 As String = ""
        Dim w_W_終了時間 As String = ""

        With CType(mData.スケジュールデータ, c月間スケジュール15_通所介護)

            Dim w有無_日常生活上の世話 As String
            Dim w有無_機能訓練 As String
            Dim w有無_入浴介助 As String
            Dim w有無_栄養マネジメント As String
            Dim w有無_口腔機能向上 As String
            Dim sサービスコード As String

            w有無_日常生活上の世話 = "1.なし"
            w有無_入浴介助 = "1.なし"
            w有無_栄養マネジメント = "1.非該当"
            w有無_口腔機能向上 = "1.非該当"
            w有無_機能訓練 = "1.なし"
            sサービスコード = ""

            With クライアントForm
                ' Turned off before evaluation; nothing in this method turns it back on, so after
                ' an overlap it stays off.
                .btnOK.Enabled = False

                If .chk日常生活上の世話.Checked Then
                    w有無_日常生活上の世話 = "2.あり"
                End If

                If .radio個別機能訓練加算_Ⅰ.Checked Then
                    w有無_機能訓練 = "3.加算Ⅰ"
                End If

                If .radio個別機能訓練加算_Ⅱ.Checked Then
                    w有無_機能訓練 = "4.加算Ⅱ"
                End If

                If .radio個別機能訓練加算_ⅠとⅡ.Checked Then
                    w有無_機能訓練 = "5.加算ⅠとⅡ"
                End If

                If .chk入浴介助加算.Checked Then
                    w有無_入浴介助 = "2.あり"
                End If

                If .chk栄養マネジメント加算.Checked Then
                    w有無_栄養マネジメント = "2.該当"
                End If


                If .chk口腔機能向上加算.Checked Then
                    w有無_口腔機能向上 = "2.該当"
                End If

                If IsDate(.time開始時間.Text) Then
                    w_W_開始時間 = 画面_text開始時間.Text
                End If
                If IsDate(.time終了時間.Text) Then
                    w_W_終了時間 = 画面_text終了時間.Text
                End If

            End With

            .有無_日常生活上の世話 = w有無_日常生活上の世話
            .有無_機能訓練 = w有無_機能訓練
            .有無_入浴介助 = w有無_入浴介助
            .有無_栄養マネジメント = w有無_栄養マネジメント
            .有無_口腔機能向上 = w有無_口腔機能向上
            .サービスコード = sサービスコード


            Dim sErr As String
            sErr = ""

            If "" = sErr Then
                ' The check returns an empty string when no other day-care schedule overlaps this
                ' provider and time span; any other text is reported with a prefix.
                sErr = Is通所系スケジュールの時間重複チェックOK(mData.スケジュールデータ.intサービス種類, mData.スケジュールデータ.FK_事業所, mData.スケジュールデータ.サービス開始_日時, mData.スケジュールデータ.サービス終了_日時)
                If "" <> sErr Then
                    sErr = "スケジュール重複あり - " & sErr
                End If
            End If

            If sErr <> "" Then
                .ErrMsg = sErr
                With クライアントForm
                    .lblMsg.Text = sErr
                    .lbl単位数.Text = ""
                    .picタイトル.Refresh()
                End With
            Else
                ' Later casts of mData.スケジュールデータ see this newly built object, not the one edited
                ' above.
                mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
            End If

        End With

        mIsScreen2Dataの処理中 = False
        Return True

    End Function

    ''' <summary>
    ''' Copies the chosen unit's default start and end times into the time fields. It does not test
    ''' Checked, so it runs for the button that loses its check as well as the one that gains it.
    ''' </summary>
    Private Sub クライアントForm_単位別サービス提供時間Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            If sender.Equals(.radio単位1_提供時間) Then
                .time開始時間.Text = d日付関係.時間HM(m単位1_提供時間_開始_デフォルト値, False)
                .time終了時間.Text = d日付関係.時間HM(m単位1_提供時間_終了_デフォルト値, False)
            End If
            If sender.Equals(.radio単位2_提供時間) Then
                .time開始時間.Text = d日付関係.時間HM(m単位2_提供時間_開始_デフォルト値, False)
                .time終了時間.Text = d日付関係.時間HM(m単位2_提供時間_終了_デフォルト値, False)
            End If
            If sender.Equals(.radio単位3_提供時間) Then
                .time開始時間.Text = d日付関係.時間HM(m単位3_提供時間_開始_デフォルト値, False)
                .time終了時間.Text = d日付関係.時間HM(m単位3_提供時間_終了_デフォルト値, False)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Caches the provider's times and addition settings, sets up the unit buttons, and then works
    ''' out which additions start ticked. An addition starts on only when the provider setting is 2.
    ''' In service-provision mode or for an own-company provider, the initial-value setting must
    ''' also be 2.
    ''' </summary>
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)

        Dim pn As c月間スケジュール15_通所介護 = CType(mData.スケジュールデータ, c月間スケジュール15_通所介護)
        m施設区分_優先療養型通所介護_デフォルト値 = jjV2.詳細_通所介護_施設区分_優先_療養型通所介護

        m開始時間_デフォルト値 = jjV2.詳細_通所介護_開始時間
        m終了時間_デフォルト値 = jjV2.詳細_通所介護_終了時間

        m単位1_提供時間_開始_デフォルト値 = jjV2.詳細_通所介護_単位1_開始時間
        m単位1_提供時間_終了_デフォルト値 = jjV2.詳細_通所介護_単位1_終了時間
        m単位2_提供時間_開始_デフォルト値 = jjV2.詳細_通所介護_単位2_開始時間
        m単位2_提供時間_終了_デフォルト値 = jjV2.詳細_通所介護_単位2_終了時間
        m単位3_提供時間_開始_デフォルト値 = jjV2.詳細_通所介護_単位3_開始時間
        m単位3_提供時間_終了_デフォルト値 = jjV2.詳細_通所介護_単位3_終了時間

        c吹き出し_月間_16_通所リハ.Set単位別提供時間(クライアントForm.radio単位1_提供時間, クライアントForm.radio単位2_提供時間, クライアントForm.radio単位3_提供時間,
                                               m単位1_提供時間_開始_デフォルト値, m単位1_提供時間_終了_デフォルト値,
                                               m単位2_提供時間_開始_デフォルト値, m単位2_提供時間_終了_デフォルト値,
                                               m単位3_提供時間_開始_デフォルト値, m単位3_提供時間_終了_デフォルト値,
                                               pn.intサービス種類, fc.d日付関係.時間HM(pn.サービス開始_日時, False), fc.d日付関係.時間HM(pn.サービス終了_日時, False))

        m時間延長体制_デフォルト値 = jjV2.詳細_H15_通所介護_時間延長

        Dim w入浴介助加算_デフォルト As Boolean
        Dim w栄養マネジメント加算_デフォルト As Boolean
        Dim w口腔機能向上加算_デフォルト As Boolean
        Dim w若年性認知症加算_デフォルト As Boolean

        With クライアントForm
            .lbl施設等の区分.Text = jjV2.詳細_通所介護_施設区分(mData.請求_利用者情報.請求年月_月初)


            If mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(pn.サービス種類, False)) <> "" _
                AndAlso jjV2.PK_サービス事業者 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(pn.サービス種類, False)) Then


                Dim w調査対象日 As Date = pn.サービス開始_日時
                Dim w月間予定の日_全日普通か As Boolean = False
                ' Weekly use, or a start or end date that isn't set, makes the lookup use the
                ' first day of the billing month.
                If データ_週間or月間 = en.吹き出し_週間or月間.週間 OrElse isNull_YMD_WeekYMD(pn.サービス開始_日時) OrElse isNull_YMD_WeekYMD(pn.サービス終了_日時) Then
                    w月間予定の日_全日普通か = True
                    w調査対象日 = mData.請求_利用者情報.請求年月_月初
                End If
                If "1" <> Mid(mCashManager.GetJissekiJisyo_Inf_職員欠員(fc.ToInt(pn.サービス種類, False), w月間予定の日_全日普通か, w調査対象日), 1, 1) Then
                End If
            End If

            m個別機能訓練_デフォルト値 = jjV2.詳細_通所介護_機能訓練体制
            m入浴介助_デフォルト値 = jjV2.詳細_通所介護_入浴介助
            m認知症ケア_デフォルト値 = jjV2.詳細_通所介護_若年性認知症利用者受入加算
            m栄養マネジメント_デフォルト値 = jjV2.詳細_通所介護_栄養マネジメント体制

            m口腔機能_デフォルト値 = jjV2.詳細_通所介護_口腔機能

            ' A facility with the priority care-type category gets no additions, whatever the
            ' provider's individual settings say.
            If m施設区分_優先療養型通所介護_デフォルト値 Then
                m個別機能訓練_デフォルト値 = "1.なし"
                m入浴介助_デフォルト値 = "1.なし"
                m認知症ケア_デフォルト値 = "1.なし"
                m栄養マネジメント_デフォルト値 = "1.なし"
                m口腔機能_デフォルト値 = "1.なし"
            End If

            ' During the initial display the method stops here, so the addition controls keep the
            ' values restored from the stored codes.
            If mIsScreen2Dataの処理中 Then
                Return

            Else
                s_set療養通所事業所のための有効無効()
            End If

            check日常生活上の世話()
            Dim w_Is自社 As Boolean = mCashManager.mJisyaJoho.Is自社_サービス提供事業所(pn.intサービス種類, jjV2.PK_サービス事業者)
            ' Provider values of 3 or more are replaced by the initial-value setting in
            ' service-provision mode or for an own-company provider. The radios then follow 3=Ⅰ,
            ' 4=Ⅱ, 5=ⅠとⅡ. A value of 1 or 2 leaves なし selected.
            Dim w個別機能訓練_デフォルト As Integer = fc.ToInt(m個別機能訓練_デフォルト値, False)
            If w個別機能訓練_デフォルト >= 3 Then
                If fc.Isサービス提供モード OrElse w_Is自社 Then
                    w個別機能訓練_デフォルト = fc.ToInt(mCashManager.m初期値情報.val対象_15_個別機能訓練加算, False)
                End If
            End If
            w入浴介助加算_デフォルト = 2 = fc.ToInt(m入浴介助_デフォルト値, False)
            If w入浴介助加算_デフォルト Then
                If fc.Isサービス提供モード OrElse w_Is自社 Then
                    w入浴介助加算_デフォルト = 2 = fc.ToInt(mCashManager.m初期値情報.val対象_15_入浴介助加算, False)
                End If
            End If
            w栄養マネジメント加算_デフォルト = 2 = fc.ToInt(m栄養マネジメント_デフォルト値, False)
            If w栄養マネジメント加算_デフォルト Then
                If fc.Isサービス提供モード OrElse w_Is自社 Then
                    w栄養マネジメント加算_デフォルト = 2 = fc.ToInt(mCashManager.m初期値情報.val対象_15_栄養改善加算, False)
                End If
            End If

            w口腔機能向上加算_デフォルト = 2 = fc.ToInt(m口腔機能_デフォルト値, False)
            If w口腔機能向上加算_デフォルト Then
                If fc.Isサービス提供モード OrElse w_Is自社 Then
                    w口腔機能向上加算_デフォルト = 2 = fc.ToInt(mCashManager.m初期値情報.val対象_15_口腔機能向上, False)
                End If
            End If
            ' Here a non-qualifying provider forces the box off, and the initial value is used as
            ' a Boolean directly, not compared with 2.
            w若年性認知症加算_デフォルト = 2 = fc.ToInt(jjV2.f_Get事象優先_事業所体制_若年性認知症利用者受入加算(pn.intサービス種類, 0, True), False)
            If w若年性認知症加算_デフォルト Then
                If fc.Isサービス提供モード OrElse w_Is自社 Then
                    w若年性認知症加算_デフォルト = mCashManager.m初期値情報.val対象_15_若年性認知症利用者受入加算
                Else
                    w若年性認知症加算_デフォルト = False
                End If
            End If


            .radio個別機能訓練加算_なし.Checked = True
            If w個別機能訓練_デフォルト >= 2 Then
                .radio個別機能訓練加算_Ⅰ.Checked = 3 = w個別機能訓練_デフォルト
                .radio個別機能訓練加算_Ⅱ.Checked = 4 = w個別機能訓練_デフォルト
                .radio個別機能訓練加算_ⅠとⅡ.Checked = 5 = w個別機能訓練_デフォルト
            End If

            .chk入浴介助加算.Checked = w入浴介助加算_デフォルト

            .chk若年性認知症ケア加算.Checked = w若年性認知症加算_デフォルト

            .chk栄養マネジメント加算.Checked = w栄養マネジメント加算_デフォルト

            .chk口腔機能向上加算.Checked = w口腔機能向上加算_デフォルト

            ' Start and end times are only overwritten when the provider actually has a default
            ' time.
            If Not isNullDate(m開始時間_デフォルト値) Then
                .time開始時間.Text = d日付関係.時間HM(m開始時間_デフォルト値, False)
            End If

            If Not isNullDate(m終了時間_デフォルト値) Then
                .time終了時間.Text = d日付関係.時間HM(m終了時間_デフォルト値, False)
            End If

        End With

    End Sub

    ''' <summary>
    ''' With the priority care-type category, it disables and clears daily care, bath, dementia,
    ''' nutrition, oral and mountain-area settings, forces functional training to なし, and leaves
    ''' only reinforcement level Ⅲ enabled out of Ⅱ and Ⅲ. Otherwise it enables these controls
    ''' without changing their checks.
    ''' </summary>
    Private Sub s_set療養通所事業所のための有効無効()


        With クライアントForm
            If m施設区分_優先療養型通所介護_デフォルト値 Then
                .chk日常生活上の世話.Enabled = False
                .chk日常生活上の世話.Checked = False
                .chk入浴介助加算.Enabled = False
                .chk入浴介助加算.Checked = False

                .radio個別機能訓練加算_なし.Enabled = False
                .radio個別機能訓練加算_なし.Checked = True
                .radio個別機能訓練加算_Ⅰ.Enabled = False
                .radio個別機能訓練加算_Ⅱ.Enabled = False
                .radio個別機能訓練加算_ⅠとⅡ.Enabled = False

                .chk若年性認知症ケア加算.Enabled = False
                .chk若年性認知症ケア加算.Checked = False
                .chk栄養マネジメント加算.Enabled = False
                .chk栄養マネジメント加算.Checked = False
                .chk口腔機能向上加算.Enabled = False
                .chk口腔機能向上加算.Checked = False

                画面_中山間地域利用者.Enabled = False
                画面_中山間地域利用者.Checked = False

                画面_サービス提供強化加算_Ⅱ.Enabled = False
                画面_サービス提供強化加算_Ⅲ.Enabled = True

            Else

                .chk日常生活上の世話.Enabled = True

                .chk入浴介助加算.Enabled = True

                .radio個別機能訓練加算_なし.Enabled = True
                .radio個別機能訓練加算_Ⅰ.Enabled = True
                .radio個別機能訓練加算_Ⅱ.Enabled = True
                .radio個別機能訓練加算_ⅠとⅡ.Enabled = True

                .chk若年性認知症ケア加算.Enabled = True
                .chk栄養マネジメント加算.Enabled = True
                .chk口腔機能向上加算.Enabled = True

                画面_中山間地域利用者.Enabled = True
                画面_サービス提供強化加算_Ⅱ.Enabled = True
                画面_サービス提供強化加算_Ⅲ.Enabled = True

            End If
        End With

    End Sub
    ''' <summary>
    ''' Sets the daily-care box from the stay length. Both times go on one fixed date, and an end
    ''' before the start is moved to the next day; for example, 22:00–07:00 gives 540 minutes. When
    ''' the setting starts with "2" and the length is at least 540 minutes, the box is ticked. In
    ''' every other case a ticked box is cleared, e.g. 09:00–17:00 gives 480.
    ''' </summary>
    Private Sub check日常生活上の世話()

        With クライアントForm
            If IsDate(.time開始時間.Text) AndAlso IsDate(.time終了時間.Text) Then
                Dim w_Is該当 As Boolean = False
                Dim t As Long
                Dim dt開始時間 As Date = CDate("2000/1/1 " & .time開始時間.Text)
                Dim dt終了時間 As Date = CDate("2000/1/1 " & .time終了時間.Text)

                If dt終了時間 < dt開始時間 Then
                    dt終了時間 = DateAdd(DateInterval.Day, 1, dt終了時間)
                End If

                t = DateDiff(DateInterval.Minute, dt開始時間, dt終了時間)

                ' When the service type does not measure time as "or more", one minute is taken
                ' off. Exactly 9 hours then gives 539, which is below the limit.
                If Ver4対応_サービスコード.Isサービス提供時間_以上(mData.スケジュールデータ.intサービス種類) = False Then
                    t = t - 1
                End If

                Select Case Mid(m時間延長体制_デフォルト値, 1, 1)
                    Case "2"
                        If t >= 9 * 60 Then
                            'もっとも浅い時間帯でも 9 / 10 過ぎないと延長にならない
                            If .chk日常生活上の世話.Checked Then
                            Else
                                .chk日常生活上の世話.Checked = True
                            End If
                            w_Is該当 = True
                        End If
                End Select

                If .chk日常生活上の世話.Checked Then
                    If w_Is該当 = False Then
                        .chk日常生活上の世話.Checked = False
                    End If
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Warns when the user ticks an addition that does not match the provider settings, then
    ''' recalculates and refreshes the provider list. Each warning needs a provider to be set, and
    ''' nothing runs while the initial display is being built.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIsScreen2Dataの処理中 Then Exit Sub


        With クライアントForm

            Dim w閾値 As Integer
            Dim dt開始終了 As Date

            If sender.Equals(.chk日常生活上の世話) Then
                If .chk日常生活上の世話.Checked = False Then

                Else
                    ' The warning below appears only when the provider has no extension setting
                    ' "2" but the span computed by Get時間分数_未満か以上 reaches 540 minutes.
                    If "2" = Mid(m時間延長体制_デフォルト値, 1, 1) Then

                    Else
                        If IsDate("2000/1/1 " & 画面_text開始時間.Text) AndAlso IsDate("2000/1/1 " & 画面_text終了時間.Text) Then

                            Dim w開始 As Date
                            w開始 = CDate("2000/1/1 " & 画面_text開始時間.Text)

                            '終了時間は、宿日をまたぐことがある
                            dt開始終了 = CDate("2000/1/1 " & 画面_text終了時間.Text)
                            If dt開始終了 < w開始 Then
                                dt開始終了 = DateAdd(DateInterval.Day, 1, dt開始終了)
                            End If

                            w閾値 = Ver4対応_サービスコード.Get時間分数_未満か以上(mData.スケジュールデータ.intサービス種類, w開始, dt開始終了)
                            If 540 <= w閾値 Then
                                MsgBox("事業所情報の時間延長体制(" & m時間延長体制_デフォルト値 & ")で「延長」が指定されました")
                            End If
                        End If
                    End If

                End If
            End If
            ' Only Ⅰ or Ⅱ becoming checked reaches the training check; every other sender jumps
            ' past it to aaa.
            If sender.Equals(.radio個別機能訓練加算_Ⅰ) AndAlso .radio個別機能訓練加算_Ⅰ.Checked Then
            ElseIf sender.Equals(.radio個別機能訓練加算_Ⅱ) AndAlso .radio個別機能訓練加算_Ⅱ.Checked Then
            Else
                GoTo aaa
            End If


            Select Case Mid(m個別機能訓練_デフォルト値, 1, 1)
                Case "1"
                    If "" <> mData.スケジュールデータ.FK_事業所 Then
                        ShowMsg("事業所情報の「個別機能訓練体制(" & m個別機能訓練_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                    End If

            End Select
aaa:
            If sender.Equals(.chk入浴介助加算) Then
                If .chk入浴介助加算.Checked = False Then

                Else
                    If "2" = Mid(m入浴介助_デフォルト値, 1, 1) Then

                    Else
                        If "" <> mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「入浴介助体制(" & m入浴介助_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If

            If sender.Equals(.chk栄養マネジメント加算) Then
                If .chk栄養マネジメント加算.Checked = False Then

                Else
                    If "2" = Mid(m栄養マネジメント_デフォルト値, 1, 1) Then

                    Else
                        If "" <> mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「栄養改善体制(" & m栄養マネジメント_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If
            If sender.Equals(.chk口腔機能向上加算) Then
                If .chk口腔機能向上加算.Checked = False Then

                Else
                    If "2" = Mid(m口腔機能_デフォルト値, 1, 1) Then

                    Else
                        If "" <> mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「口腔機能向上体制(" & m口腔機能_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If
            ' Runs for every handled change, including a radio losing its check, so switching
            ' options in a group recalculates once per event.
            InvokeScreen2Data()

            '新しい設定を吹き出しに反映したので再表示
            m事業所リスト.RefreshJigyosyoList()

        End With
    End Sub



    ''' <summary>
    ''' Addition controls share クライアントForm_Value_Changed, and the unit buttons have their own
    ''' handler. The unit handler does not read mData, so it needs no guard flag.
    ''' </summary>
    Private Sub AddHandler_Sub()

        AddHandler クライアントForm.chk日常生活上の世話.CheckedChanged, AddressOf クライアントForm_Value_Changed

        AddHandler クライアントForm.radio個別機能訓練加算_なし.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.radio個別機能訓練加算_Ⅰ.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.radio個別機能訓練加算_Ⅱ.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.radio個別機能訓練加算_ⅠとⅡ.CheckedChanged, AddressOf クライアントForm_Value_Changed

        AddHandler クライアントForm.chk入浴介助加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk若年性認知症ケア加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk栄養マネジメント加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk口腔機能向上加算.CheckedChanged, AddressOf クライアントForm_Value_Changed

        AddHandler クライアントForm.radio単位1_提供時間.CheckedChanged, AddressOf クライアントForm_単位別サービス提供時間Click
        AddHandler クライアントForm.radio単位2_提供時間.CheckedChanged, AddressOf クライアントForm_単位別サービス提供時間Click
        AddHandler クライアントForm.radio単位3_提供時間.CheckedChanged, AddressOf クライアントForm_単位別サービス提供時間Click

    End Sub

    ''' <summary>
    ''' The base handler runs first; then the schedule is recalculated and the daily-care box
    ''' re-evaluated. A change to that box raises クライアントForm_Value_Changed, which recalculates
    ''' again.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(sender As Object, e As EventArgs)
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)


        If mIsScreen2Dataの処理中 Then Exit Sub

        InvokeScreen2Data()
        check日常生活上の世話()
    End Sub
    Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As System.DateTime, ByVal dayList() As Boolean)
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)

        If mIsScreen2Dataの処理中 Then Exit Sub

        InvokeScreen2Data()
    End Sub


    ''' <summary>
    ''' The day number comes from the button's text and must lie in 0–31. If that day has a 〆
    ''' record, deselecting is blocked when the record kind is 終了, and selecting is blocked for any
    ''' other kind. Either case shows a message and sets isCancel.
    ''' </summary>
    Public Overrides Sub クライアントForm_Clickカレンダー日付_クリック前(sender As MyButton, ByRef isCancel As Boolean)
        Dim i As Integer
        i = fc.ToInt(sender._My文字列, False)
        If m記録_〆 IsNot Nothing AndAlso m記録_〆(i) IsNot Nothing Then
            '「キャンセル」「中止」「終了」に関係なく「〆」があればクリックを抑止する
            If sender._MyIs選択状態 AndAlso m記録_〆(i)._p記録区分 = en.サービス開始終了記録.終了 Then
                MsgBox(CStr(i) & "日は「〆(" & m記録_〆(i)._p記録区分.ToString & ")」記録があるのでクリックできません。", MsgBoxStyle.Exclamation)
                isCancel = True
            ElseIf sender._MyIs選択状態 = False AndAlso m記録_〆(i)._p記録区分 <> en.サービス開始終了記録.終了 Then
                MsgBox(CStr(i) & "日は「〆(" & m記録_〆(i)._p記録区分.ToString & ")」記録があるのでクリックできません。", MsgBoxStyle.Exclamation)
                isCancel = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reallocates the three record arrays to 0–31 on each call, so earlier entries are dropped,
    ''' and leaves them empty when _Is予定 is set. The Disable flags are only ever set to True here,
    ''' never reset. The bath and training messages are skipped for service types 65, 66 and 99.
    ''' </summary>
    Public Shared Sub s_Check通所系_記録関連(ByVal i請求_利用者情報 As TelmeVik.c請求_利用者情報, ByVal i提供票_日付リスト() As Boolean,
                                                 ByVal iサービス種類 As Integer, iサービス開始日時 As Date,
                                                 ByRef o記録_〆() As cデータ_サービス開始終了記録, ByRef oIs記録による日付Disable As Boolean,
                                                 ByRef o記録_入浴介助加算() As cデータ_入浴記録, ByRef oIs記録による入浴介助加算Disable As Boolean,
                                                 ByRef o記録_機能訓練加算() As cデータ_機能訓練記録01_基本, ByRef oIs記録による機能訓練加算Disable As Boolean,
                                                 ByVal i画面Ctl_カレンダー As MyCalendar)
        ReDim o記録_〆(31)
        ReDim o記録_入浴介助加算(UBound(o記録_〆))
        ReDim o記録_機能訓練加算(UBound(o記録_〆))
        If _Is予定 Then

        Else
            Dim i As Integer
            Dim w〆 As Integer = 0
            Dim w入浴 As Integer = 0
            Dim w機能訓練 As Integer = 0

            ' Runs to the month's last day, e.g. 30 in a 30-day month. A day is recorded only when
            ' a 〆 record exists. Its 〆 entry takes the 終了 record, or else the 中止 or キャンセル one, so
            ' it can still be Nothing.
            For i = 1 To d日付関係.日付D_Int(i請求_利用者情報.請求年月_月末)
                If i請求_利用者情報.f_Findサービス〆記録(d日付関係.西暦YMD_Date日指定(i請求_利用者情報.請求年月_月初, i)) IsNot Nothing Then
                    w〆 = i
                    o記録_〆(i) = i請求_利用者情報.f_Findサービス終了記録(d日付関係.西暦YMD_Date日指定(i請求_利用者情報.請求年月_月初, i))
                    If o記録_〆(i) Is Nothing Then
                        o記録_〆(i) = i請求_利用者情報.f_Findサービス中止かキャンセル記録(d日付関係.西暦YMD_Date日指定(i請求_利用者情報.請求年月_月初, i))
                    End If
                    o記録_入浴介助加算(i) = i請求_利用者情報.f_Find入浴介助記録(d日付関係.西暦YMD_Date日指定(i請求_利用者情報.請求年月_月初, i))
                    w入浴 = i
                    o記録_機能訓練加算(i) = i請求_利用者情報.f_Find機能訓練記録(d日付関係.西暦YMD_Date日指定(i請求_利用者情報.請求年月_月初, i))
                    w機能訓練 = i
                End If
            Next

            Dim w_seikyuuJokyou As String = ""

            ' With a provision list, every selected day is checked and the last one found supplies
            ' the day and kind for the message. Without a list, only the schedule's start day is
            ' checked, unless its date is not set.
            If i提供票_日付リスト IsNot Nothing Then
                For i = 1 To 31
                    If i提供票_日付リスト(i) Then
                        If o記録_〆(i) Is Nothing = False Then
                            oIs記録による日付Disable = True
                            w〆 = i
                            w_seikyuuJokyou = o記録_〆(i)._p記録区分.ToString
                        End If
                        If o記録_入浴介助加算(i) Is Nothing = False Then
                            oIs記録による入浴介助加算Disable = True
                            w入浴 = i
                        End If
                        If o記録_機能訓練加算(i) Is Nothing = False Then
                            oIs記録による機能訓練加算Disable = True
                            w機能訓練 = i
                        End If

                    End If
                Next
            Else
                If isNull_YMD_WeekYMD(iサービス開始日時) Then
                Else
                    Dim w As Integer
                    w = d日付関係.日付D_Int(iサービス開始日時)

                    If o記録_〆(w) Is Nothing = False Then
                        oIs記録による日付Disable = True
                        w〆 = w
                        w_seikyuuJokyou = o記録_〆(w)._p記録区分.ToString
                    End If
                    If o記録_入浴介助加算(w) Is Nothing = False Then
                        oIs記録による入浴介助加算Disable = True
                        w入浴 = w
                    End If
                    If o記録_機能訓練加算(w) Is Nothing = False Then
                        oIs記録による機能訓練加算Disable = True
                        w機能訓練 = w
                    End If
                End If


            End If

            ' Each lock adds a bullet, separated by a blank line. For example, a 〆 lock and a bath
            ' lock give two paragraphs in one information box.
            Dim s記録存在理由 As String = ""
            If oIs記録による日付Disable Then
                s記録存在理由 += String.Format("・「〆({0})」の記録が存在するので登録・削除・時間の変更" & vbCr & "ができません。 ({1})", w_seikyuuJokyou _
                         , d日付関係.和暦MD(d日付関係.西暦YMD_Date日指定(i請求_利用者情報.請求年月_月初, w〆), False))
            End If
            Select Case iサービス種類
                Case 65, 66, 99

                Case Else
                    If oIs記録による入浴介助加算Disable Then
                        If s記録存在理由 <> "" Then
                            s記録存在理由 += vbCr & vbCr
                        End If
                        s記録存在理由 += String.Format("・「入浴」の記録が存在するので「入浴介助加算」を変更" & vbCr & "できません。 ({0})" _
                             , d日付関係.和暦MD(d日付関係.西暦YMD_Date日指定(i請求_利用者情報.請求年月_月初, w入浴), False))
                    End If
                    If oIs記録による機能訓練加算Disable Then
                        If s記録存在理由 <> "" Then
                            s記録存在理由 += vbCr & vbCr
                        End If
                        s記録存在理由 += String.Format("・「機能訓練」の記録が存在するので「機能訓練加算」を変更" & vbCr & "できません。 ({0})" _
                               , d日付関係.和暦MD(d日付関係.西暦YMD_Date日指定(i請求_利用者情報.請求年月_月初, w機能訓練), False))

                    End If
            End Select

            If s記録存在理由 <> "" Then
                MsgBox(s記録存在理由, MsgBoxStyle.Information)
            End If

        End If
    End Sub

End Class
