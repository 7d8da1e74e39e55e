''' <summary>
''' Drives a popup editor for one schedule entry of service type 72: it maps the base class's screen
''' slots onto the form's controls and keeps the shared schedule object in mData in step with the
''' checkboxes, times and calendar. The constructor creates the form, attaches the checkbox
''' handlers, builds mData and loads record-based locks and per-day lists. クライアントForm_Myプログラム開始 then
''' initializes the controls and calls 初期表示処理. After that, checkbox, time and calendar events all go
''' through InvokeScreen2Data, which writes the screen back into the schedule and either records an
''' overlap error or rebuilds the schedule. mIsScreen2Dataの処理中 starts True, so events raised during
''' setup are ignored, and it also stops InvokeScreen2Data from re-entering itself.
''' </summary>
Public Class c吹き出し_月間_72_認知症通所介護
    Inherits c吹き出し_画面_共通

    ''' <summary>
    ''' The constructor makes this form the current Run.クライアントForm and saves the previous one in
    ''' Run.SaveクライアントForm.
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_72_認知症通所介護
    Public mData As c吹き出し_データ_共通

    ''' <summary>
    ''' Care level for each day of the month, with the day number used directly as the index (1 to
    ''' 31); index 0 is never filled. Createサービス種類別スケジュール reads it.
    ''' </summary>
    Private m要介護度リスト(0 To 31) As String
    ''' <summary>
    ''' Copy of the supplied provision-date list, sized 0 to 31 so day numbers index it directly; it
    ''' stays all False when no list is passed.
    ''' </summary>
    Private m提供票日付リスト() As Boolean

    Private mIs新規スケジュール As Boolean
    ''' <summary>
    ''' Starts True so that CheckedChanged and TextChanged events fired while the form is being set
    ''' up do nothing; 初期表示処理 clears it. InvokeScreen2Data sets it again while it works, to block
    ''' recursive calls.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True
    '↓加算指定
    Private m開始時間_デフォルト値 As Date '画面の開始時間=事業所情報
    Private m終了時間_デフォルト値 As Date
    Private m時間延長体制_デフォルト値 As String
    Private m個別機能訓練_デフォルト値 As String
    Private m入浴介助_デフォルト値 As String
    Private m栄養マネジメント_デフォルト値 As String
    Private m口腔機能_デフォルト値 As String

    '記録関連
    Private m記録_〆() As cデータ_サービス開始終了記録
    Private m記録_入浴介助加算() As cデータ_入浴記録
    ''' <summary>
    ''' These flags are only applied in 初期表示処理, where they disable the matching controls.
    ''' </summary>
    Private mIs記録による日付Disable As Boolean
    Private mIs記録による入浴介助加算Disable As Boolean
    Private m記録_機能訓練加算() As cデータ_機能訓練記録01_基本
    Private mIs記録による機能訓練加算Disable As Boolean

    Public Sub New(ByRef iスケジュールデータ As c月間スケジュール72_認知症通所介護, _
                   ByRef riyosyaInf As c請求_利用者情報, _
                   ByRef i提供票_日付リスト() As Boolean, _
                    ByVal is新規スケジュール As Boolean)
        ' The office list option is set from the service type before the form exists, so the list
        ' reflects this service kind.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)
        クライアントForm = New f吹き出し_72_認知症通所介護
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        ' Handlers are attached before mData exists; this works because クライアントForm_Value_Changed
        ' exits while mIsScreen2Dataの処理中 is still True.
        AddHandler_Sub()
        mData = New c吹き出し_データ_共通(CreateControlList(), riyosyaInf, iスケジュールデータ, Nothing)
        mIs新規スケジュール = is新規スケジュール
        ' The record arrays and Disable flags are all outputs of this shared routine and are
        ' passed ByRef.
        c吹き出し_月間_15_通所介護.s_Check通所系_記録関連(riyosyaInf, _
                                     i提供票_日付リスト, _
                                     iスケジュールデータ.intサービス種類, _
                                     iスケジュールデータ.サービス開始_日時, _
                                     m記録_〆, mIs記録による日付Disable, _
                                     m記録_入浴介助加算, mIs記録による入浴介助加算Disable, _
                                     m記録_機能訓練加算, mIs記録による機能訓練加算Disable, _
                                     クライアントForm.dateカレンダー)

        ReDim m提供票日付リスト(0 To 31)
        ' A supplied date list fixes the days, so the calendar is disabled. The source array must
        ' reach index 31.
        If i提供票_日付リスト IsNot Nothing Then
            クライアントForm.dateカレンダー.Enabled = False
            For i As Integer = 1 To 31
                m提供票日付リスト(i) = i提供票_日付リスト(i)
            Next i
        End If

        ' Index 0 is skipped, so m要介護度リスト(0) stays Nothing.
        For i As Integer = 1 To 31
            m要介護度リスト(i) = riyosyaInf.保険証情報.要介護リスト(i)
        Next i
    End Sub

#Region "項目定義"
    Public Overrides ReadOnly Property 画面_base背景() As PictureBox
        Get
            Return クライアントForm.base背景
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_picタイトル() As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.picタイトル
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lblサービス種類タイトル() As Label
        Get
            Return クライアントForm.lblサービス種類タイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_dateカレンダー() As MyCalendar
        Get
            Return クライアントForm.dateカレンダー
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_text開始時間() As MyTime
        Get
            Return クライアントForm.time開始時間
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_text終了時間() As MyTime
        Get
            Return クライアントForm.time終了時間
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl時間間隔() As Label
        Get
            Return クライアントForm.lblDuration
        End Get
    End Property

    ''' <summary>
    ''' This screen has no start-date or end-date panel, so both of these slots return Nothing.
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
    Public Overrides ReadOnly Property 画面_lblMsg() As Label
        Get
            Return クライアントForm.lblMsg
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl単位数() As Label
        Get
            Return クライアントForm.lbl単位数
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl事業所名称() As Label
        Get
            Return クライアントForm.lbl事業所名称
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_OK_ボタン() As Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_Cancel_ボタン() As Button
        Get
            Return クライアントForm.btnCancel
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_削除_ボタン() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn削除
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ツールチップ() As System.Windows.Forms.ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_若年性認知症利用者受入加算() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.chk若年性認知症ケア加算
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
    ''' The three service-strengthening options map to RadioButton395, 394 and 393, in that
    ''' descending order.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton395
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton394
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton393
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_事業所提供地域() As System.Windows.Forms.Panel
        Get
            Return クライアントForm.Panel3
        End Get
    End Property

    ''' <summary>
    ''' The four staff-improvement options map to RadioButton1 to RadioButton4 in order.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_なし() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅰ() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton2
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅱ() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton3
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅲ() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton4
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_通所_送迎減算() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox5
        End Get
    End Property
#End Region

    ''' <summary>
    ''' The cast raises InvalidCastException if mData holds any other schedule type.
    ''' </summary>
    Public Overrides ReadOnly Property 週間データ用_曜日() As String
        Get
            Return DirectCast(mData.スケジュールデータ, c月間スケジュール72_認知症通所介護).週間データ用_曜日
        End Get
    End Property

    ''' <summary>
    ''' Builds a fresh schedule object for the given times and office, with the flags taken from the
    ''' current schedule (InvokeScreen2Data has already written the checkbox state into it). The
    ''' transport reduction is passed as "2.あり" or "1.なし".
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, _
                                                        ByVal サービス終了日時 As Date, _
                                                        ByVal jjV2 As cCashJigyosyo) As c請求_基本
        Dim retSc As c月間スケジュール72_認知症通所介護 = Nothing
        Dim m72 As c月間スケジュール72_認知症通所介護 = DirectCast(mData.スケジュールデータ, c月間スケジュール72_認知症通所介護)
        Dim 要介護度 As String

        要介護度 = m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))

        ' The second argument is True and the existing 更新キー is carried over into the new object.
        retSc = New c月間スケジュール72_認知症通所介護(fc.ToInt(m72.サービス種類, False), True, m72.更新キー, _
                                 jjV2, mData.請求_利用者情報.公費リスト, 要介護度, _
                                 m72.有無_日常生活上の世話, _
                                 サービス開始日時, _
                                 サービス終了日時, _
                                 m72.対象_XX_減算指定, _
                                 m72.有無_入浴介助, _
                                 m72.有無_個別機能訓練, _
                                 m72.有無_栄養マネジメント, _
                                 m72.有無_口腔機能向上, _
                                 m72.対象_XX_サービス提供体制強化, _
                                 m72.Is若年性認知症利用者受入加算, _
                                 CStr(IIf(加算_通所_送迎減算, "2.あり", "1.なし")), _
                                 加算_介護職員処遇改善加算)
        Return retSc
    End Function


    ''' <summary>
    ''' Controls are initialized before either the weekly setup or the calendar is shown, and 初期表示処理
    ''' runs last so that it sees the finished controls.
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
    ''' No extra validation is done for this type; the check always passes.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' For each of the four additions, the check fails when the office setting's first character is
    ''' "1" and the matching box is checked. errItems is always replaced with a new list. Example:
    ''' an office bath setting of "1..." with the bath box checked adds one message and returns
    ''' False.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        fc._Assert(iキャッシュ_データ IsNot Nothing, "プロパティ確認：事業所情報がNothing")
        errItems = New List(Of String)
        Dim checkOK As Boolean = True

        Dim key_減算指定 As String = "減算指定"
        Dim m72 As c月間スケジュール72_認知症通所介護 = DirectCast(mData.スケジュールデータ, c月間スケジュール72_認知症通所介護)
        With iキャッシュ_データ
            If "1" = Mid(.詳細_地域密着通所介護_機能訓練体制, 1, 1) Then
                If クライアントForm.chk個別機能訓練加算.Checked Then
                    errItems.Add(Edit事業所プロパティMsg("個別機能訓練体制", "なし"))
                    checkOK = False
                End If
            End If
            If "1" = Mid(.詳細_地域密着通所介護_入浴介助, 1, 1) Then
                If クライアントForm.chk入浴介助加算.Checked Then
                    errItems.Add(Edit事業所プロパティMsg("入浴介助体制", "なし"))
                    checkOK = False
                End If
            End If
            If "1" = Mid(.詳細_地域密着通所介護_栄養マネジメント体制, 1, 1) Then
                If クライアントForm.chk栄養マネジメント加算.Checked Then
                    errItems.Add(Edit事業所プロパティMsg("栄養改善体制", "なし"))
                    checkOK = False
                End If
            End If
            If "1" = Mid(.詳細_地域密着通所介護_口腔機能, 1, 1) Then
                If クライアントForm.chk口腔機能向上加算.Checked Then
                    errItems.Add(Edit事業所プロパティMsg("口腔機能向上体制", "なし"))
                    checkOK = False
                End If
            End If


        End With

        Return checkOK
    End Function


    ''' <summary>
    ''' Office defaults are loaded while mIsScreen2Dataの処理中 is still True, so
    ''' クライアントForm_事業所選択後のデフォルト値を設定 only stores the defaults and exits before touching checkboxes or
    ''' times. The stored schedule codes then decide what is checked.
    ''' </summary>
    Public Sub 初期表示処理()

        With クライアントForm
            Dim m72 As c月間スケジュール72_認知症通所介護 = DirectCast(mData.スケジュールデータ, c月間スケジュール72_認知症通所介護)
            If "" <> m72.FK_事業所 Then
                Dim jjV2 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(m72.FK_事業所)
                クライアントForm_事業所選択後のデフォルト値を設定(jjV2)
            End If
            ' A box is checked only when the stored code starts with "2". For example, "2.あり"
            ' gives True and "1.なし" gives False.
            .chk日常生活上の世話.Checked = "2" = Mid(m72.有無_日常生活上の世話, 1, 1)
            .chk個別機能訓練加算.Checked = "2" = Mid(m72.有無_個別機能訓練, 1, 1)
            .chk入浴介助加算.Checked = "2" = Mid(m72.有無_入浴介助, 1, 1)
            .chk栄養マネジメント加算.Checked = "2" = Mid(m72.有無_栄養マネジメント, 1, 1)
            .chk口腔機能向上加算.Checked = "2" = Mid(m72.有無_口腔機能向上, 1, 1)

            初期表示_共通(m提供票日付リスト)

            ' Clearing the flag first lets this single InvokeScreen2Data call write the loaded
            ' state back into the schedule and calculate units.
            mIsScreen2Dataの処理中 = False
            InvokeScreen2Data()

            ' Only a new schedule in service-provision mode has its daily-life box re-derived from
            ' the entered times.
            If fc.Isサービス提供モード Then
                If mIs新規スケジュール Then
                    check日常生活上の世話()
                End If
            End If

            ' Existing records lock the controls last. A bath or training record locks its own
            ' box, and a closing record locks both times and the daily-life box.
            .chk入浴介助加算.Enabled = Not mIs記録による入浴介助加算Disable
            .chk個別機能訓練加算.Enabled = Not mIs記録による機能訓練加算Disable

            .time開始時間.Enabled = Not mIs記録による日付Disable
            .time終了時間.Enabled = Not mIs記録による日付Disable
            .chk日常生活上の世話.Enabled = Not mIs記録による日付Disable

        End With
        ' The office list options depend on the state just set, so the list is refreshed last.
        m事業所リスト.RefreshJigyosyoList() '事業所ListのOptionが変わる
    End Sub

    ''' <summary>
    ''' Returns True without doing anything during setup or when already running. Otherwise it
    ''' writes the five checkboxes into the schedule as coded strings ("2.あり"/"2.該当" when checked,
    ''' "1.なし"/"1.非該当" when not). It then runs the overlap check and either stores the error or
    ''' rebuilds the schedule.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        If mIsScreen2Dataの処理中 Then
            Return True
        End If
        ' Set before any writes, so that events raised by the rebuild or the label updates do not
        ' call back into this method.
        mIsScreen2Dataの処理中 = True

        MyBase.InvokeScreen2Data()

        Dim s開始時間 As String = ""
        Dim retMsg As String
        Dim s終了時間 As String = ""
        retMsg = ""

        With DirectCast(mData.スケジュールデータ, c月間スケジュール72_認知症通所介護)
            Dim is日常生活上の世話 As String = "1.なし"
            Dim is入浴介助 As String = "1.なし"
            Dim is栄養改善加算 As String = "1.非該当"
            Dim is口腔機能向上加算 As String = "1.非該当"
            Dim is個別機能訓練加算 As String = "1.なし"
            Dim サービスコード As String = ""

            With クライアントForm
                ' The OK button is disabled first and is not re-enabled anywhere in this method.
                .btnOK.Enabled = False
                If .chk日常生活上の世話.Checked Then is日常生活上の世話 = "2.あり"
                If .chk個別機能訓練加算.Checked Then is個別機能訓練加算 = "2.あり"
                If .chk入浴介助加算.Checked Then is入浴介助 = "2.あり"
                If .chk栄養マネジメント加算.Checked Then is栄養改善加算 = "2.該当"
                If .chk口腔機能向上加算.Checked Then is口腔機能向上加算 = "2.該当"

                If IsDate(.time開始時間.Text) Then s開始時間 = 画面_text開始時間.Text
                If IsDate(.time終了時間.Text) Then s終了時間 = 画面_text終了時間.Text
            End With
            .有無_日常生活上の世話 = is日常生活上の世話
            .有無_個別機能訓練 = is個別機能訓練加算
            .有無_入浴介助 = is入浴介助
            .有無_栄養マネジメント = is栄養改善加算
            .有無_口腔機能向上 = is口腔機能向上加算
            .サービスコード = サービスコード '★一応、構造体残しておく

            retMsg = ""
            If "" = retMsg Then
                ' The overlap check uses the start and end stored in the schedule, not the text in
                ' the time boxes. A non-empty result means an overlap.
                retMsg = Is通所系スケジュールの時間重複チェックOK(mData.スケジュールデータ.intサービス種類, mData.スケジュールデータ.FK_事業所, mData.スケジュールデータ.サービス開始_日時, mData.スケジュールデータ.サービス終了_日時)
                If "" <> retMsg Then
                    retMsg = "スケジュール重複あり - " + retMsg
                End If
            End If


            ' On an overlap the schedule object is kept but carries the message in ErrMsg, and the
            ' unit count label is blanked.
            If retMsg <> "" Then '結果はエラーであるが、スケジュールとして取りあえず採用しておく
                .ErrMsg = retMsg

                With クライアントForm
                    .lblMsg.Text = retMsg
                    .lbl単位数.Text = ""
                    .picタイトル.Refresh()
                End With
            Else
                ' mData.スケジュールデータ is replaced by the object returned from the base rebuild.
                mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
            End If

        End With

        mIsScreen2Dataの処理中 = False
        Return True

    End Function
    ''' <summary>
    ''' Stores the office defaults, then, unless setup is still running, re-derives the daily-life
    ''' box and sets the four additions, the young-dementia box and the default times from the
    ''' office and the initial-value settings.
    ''' </summary>
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
        m開始時間_デフォルト値 = jjV2.詳細_地域密着通所介護_開始時間
        m終了時間_デフォルト値 = jjV2.詳細_地域密着通所介護_終了時間
        m時間延長体制_デフォルト値 = jjV2.詳細_地域密着通所介護_時間延長

        Dim is個別機能訓練加算 As Boolean
        Dim is入浴介助加算 As Boolean
        Dim is口腔機能向上加算 As Boolean
        Dim is栄養マネジメント加算 As Boolean
        Dim is若年性認知症利用者受入加算 As Boolean
        Dim isJisa As Boolean

        With クライアントForm
            Dim m72 As c月間スケジュール72_認知症通所介護 = DirectCast(mData.スケジュールデータ, c月間スケジュール72_認知症通所介護)
            If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(m72.サービス種類, False)) Then
                If jjV2.PK_サービス事業者 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(m72.サービス種類, False)) Then
                    Dim def_日付 As Date = m72.サービス開始_日時
                    Dim isAdo開始時間 As Boolean = False
                    If データ_週間or月間 <> en.吹き出し_週間or月間.週間 AndAlso Not mAdo.isNull_YMD_WeekYMD(m72.サービス開始_日時) Then
                        If mAdo.isNull_YMD_WeekYMD(m72.サービス終了_日時) Then isAdo開始時間 = True
                    Else
                        isAdo開始時間 = True
                    End If
                    If Not isAdo開始時間 Then
                    Else
                        def_日付 = mData.請求_利用者情報.請求年月_月初
                    End If
                End If
            End If

            m個別機能訓練_デフォルト値 = jjV2.詳細_地域密着通所介護_機能訓練体制
            m入浴介助_デフォルト値 = jjV2.詳細_地域密着通所介護_入浴介助
            m栄養マネジメント_デフォルト値 = jjV2.詳細_地域密着通所介護_栄養マネジメント体制
            m口腔機能_デフォルト値 = jjV2.詳細_地域密着通所介護_口腔機能
            ' During setup the method stops here, so the stored schedule values are not
            ' overwritten by office defaults.
            If mIsScreen2Dataの処理中 Then Exit Sub

            check日常生活上の世話()

            ' Whether the selected office counts as one of this company's own providers; this
            ' decides whether the initial-value settings apply.
            isJisa = mCashManager.mJisyaJoho.Is自社_サービス提供事業所(m72.intサービス種類, jjV2.PK_サービス事業者)

            ' Individual training needs an office value of at least 2, while bath, nutrition and
            ' oral care need exactly 2.
            is個別機能訓練加算 = (2 <= fc.ToInt(m個別機能訓練_デフォルト値, False))
            ' When the office allows an addition, service-provision mode or an own office lets the
            ' initial-value setting decide. It can only turn the addition off, never on.
            If is個別機能訓練加算 Then If fc.Isサービス提供モード OrElse isJisa Then _
                is個別機能訓練加算 = (2 <= fc.ToInt(mCashManager.m初期値情報.val対象_72_機能訓練, False))

            is入浴介助加算 = (2 = fc.ToInt(m入浴介助_デフォルト値, False))
            If is入浴介助加算 Then If fc.Isサービス提供モード OrElse isJisa Then _
                is入浴介助加算 = (2 = fc.ToInt(mCashManager.m初期値情報.val対象_72_入浴, False))

            is栄養マネジメント加算 = (2 = fc.ToInt(m栄養マネジメント_デフォルト値, False))
            If is栄養マネジメント加算 Then If fc.Isサービス提供モード OrElse isJisa Then _
                is栄養マネジメント加算 = (2 = fc.ToInt(mCashManager.m初期値情報.val対象_72_栄養改善加算, False))

            is口腔機能向上加算 = (2 = fc.ToInt(m口腔機能_デフォルト値, False))
            If is口腔機能向上加算 Then If fc.Isサービス提供モード OrElse isJisa Then _
                is口腔機能向上加算 = (2 = fc.ToInt(mCashManager.m初期値情報.val対象_72_口腔機能向上, False))

            is若年性認知症利用者受入加算 = (2 = fc.ToInt(jjV2.f_Get事象優先_事業所体制_若年性認知症利用者受入加算(m72.intサービス種類, 0, True), False))
            ' The Else belongs to the inner If. When the office allows the addition but neither
            ' the mode nor the own-office condition holds, the box is unchecked; otherwise the
            ' initial-value setting decides.
            If is若年性認知症利用者受入加算 Then If fc.Isサービス提供モード OrElse isJisa Then _
                is若年性認知症利用者受入加算 = mCashManager.m初期値情報.val対象_72_若年性認知症利用者受入加算 Else _
                is若年性認知症利用者受入加算 = False

            .chk個別機能訓練加算.Checked = is個別機能訓練加算
            .chk入浴介助加算.Checked = is入浴介助加算
            .chk栄養マネジメント加算.Checked = is栄養マネジメント加算
            .chk口腔機能向上加算.Checked = is口腔機能向上加算
            .chk若年性認知症ケア加算.Checked = is若年性認知症利用者受入加算

            '時間の設定
            If Not mAdo.isNullDate(m開始時間_デフォルト値) Then
                .time開始時間.Text = fc.d日付関係.時間HM(m開始時間_デフォルト値, False)
            End If
            If Not mAdo.isNullDate(m終了時間_デフォルト値) Then
                .time終了時間.Text = fc.d日付関係.時間HM(m終了時間_デフォルト値, False)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Works out the planned minutes and keeps the daily-life box checked only when the office
    ''' extension setting starts with "2" and the duration reaches 480 minutes; in every other case
    ''' it clears the box. Nothing changes if either time is not a valid date.
    ''' </summary>
    Private Sub check日常生活上の世話()

        Dim is時間延長 As Boolean

        With クライアントForm

            If IsDate(.time開始時間.Text) AndAlso IsDate(.time終了時間.Text) Then
                Dim m所要時間 As Long
                Dim m終了予定 As Date
                Dim m開始予定 As Date
                is時間延長 = False
                ' Both times are placed on the same fixed date so that only the clock difference
                ' counts.
                m開始予定 = "2000/1/1 " & .time開始時間.Text
                m終了予定 = "2000/1/1 " & .time終了時間.Text
                ' An end time earlier than the start time is treated as the next day. For example,
                ' 22:00 to 02:00 gives 240 minutes.
                If m終了予定 < m開始予定 Then
                    m終了予定 = DateAdd(DateInterval.Day, +1, m終了予定)
                End If
                m所要時間 = DateDiff(DateInterval.Minute, m開始予定, m終了予定)

                ' Unless the service uses "or more" boundaries, one minute is taken off. With
                ' 09:00 to 17:00, 480 minutes becomes 479 and the box is cleared; in "or more"
                ' mode 480 keeps it checked.
                If Not Ver4対応_サービスコード.Isサービス提供時間_以上(mData.スケジュールデータ.intサービス種類) Then
                    m所要時間 = m所要時間 - 1
                End If

                If "2" = Mid(m時間延長体制_デフォルト値, 1, 1) Then
                    If 480 <= m所要時間 Then
                        If Not .chk日常生活上の世話.Checked Then
                            .chk日常生活上の世話.Checked = True '時間延長体制=延長なら、自動的に「日常生活」をon
                        End If
                        is時間延長 = True
                    End If
                End If
                If .chk日常生活上の世話.Checked AndAlso Not is時間延長 Then
                    .chk日常生活上の世話.Checked = False
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Shared handler for the five checkboxes. When a box is switched on against the office default
    ''' it only warns and never reverts the box, then recalculates and refreshes the office list.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As Object, ByVal e As EventArgs)
        Dim m分 As Integer
        Dim d開始 As Date
        Dim d終了 As Date

        If mIsScreen2Dataの処理中 Then Exit Sub
        With クライアントForm

            If sender.Equals(.chk日常生活上の世話) Then
                If .chk日常生活上の世話.Checked Then
                    ' For the daily-life box, the warning appears only when the office setting is
                    ' not extension and the duration reported by Get時間分数_未満か以上 is at least 540
                    ' minutes.
                    If "2" <> Mid(m時間延長体制_デフォルト値, 1, 1) Then
                        If IsDate("2000/1/1 " & Me.画面_text開始時間.Text) AndAlso IsDate("2000/1/1 " & Me.画面_text終了時間.Text) Then
                            d開始 = "2000/1/1 " & Me.画面_text開始時間.Text
                            d終了 = "2000/1/1 " & Me.画面_text終了時間.Text
                            If d終了 < d開始 Then
                                d終了 = DateAdd(DateInterval.Day, +1, d終了)
                            End If
                            m分 = Ver4対応_サービスコード.Get時間分数_未満か以上(mData.スケジュールデータ.intサービス種類, d開始, d終了)
                            If 540 <= m分 Then
                                MsgBox("事業所情報の時間延長体制(" & m時間延長体制_デフォルト値 & ")で「延長」が指定されました")
                            End If
                        End If
                    End If
                End If
            End If
            If sender.Equals(.chk個別機能訓練加算) Then
                If .chk個別機能訓練加算.Checked Then
                    If "2" <> Mid(m個別機能訓練_デフォルト値, 1, 1) Then
                        ' The four addition warnings are shown only once an office has been
                        ' chosen.
                        If mData.スケジュールデータ.FK_事業所 <> "" Then
                            ShowMsg("事業所情報の「個別機能訓練体制(" & m個別機能訓練_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If

            If sender.Equals(.chk入浴介助加算) Then
                If .chk入浴介助加算.Checked Then
                    If "2" <> Mid(m入浴介助_デフォルト値, 1, 1) Then
                        If mData.スケジュールデータ.FK_事業所 <> "" Then
                            ShowMsg("事業所情報の「入浴介助体制(" & m入浴介助_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If

            If sender.Equals(.chk栄養マネジメント加算) Then
                If .chk栄養マネジメント加算.Checked Then
                    If "2" <> Mid(m栄養マネジメント_デフォルト値, 1, 1) Then
                        If mData.スケジュールデータ.FK_事業所 <> "" Then
                            ShowMsg("事業所情報の「栄養改善体制(" & m栄養マネジメント_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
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
        End With

        InvokeScreen2Data()
        m事業所リスト.RefreshJigyosyoList() '事業所ListのOptionが変わる
    End Sub
    ''' <summary>
    ''' Only the five checkboxes are wired here; time and calendar changes come in through the
    ''' overrides below.
    ''' </summary>
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.chk日常生活上の世話.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk個別機能訓練加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk入浴介助加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk栄養マネジメント加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk口腔機能向上加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
    End Sub

    ''' <summary>
    ''' After the base handling, the schedule is recalculated and then the daily-life box is
    ''' re-derived. If that changes the box, クライアントForm_Value_Changed runs InvokeScreen2Data again,
    ''' because the flag has already been cleared.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If Not mIsScreen2Dataの処理中 Then
            InvokeScreen2Data()
            check日常生活上の世話()
        End If

    End Sub
    Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)

        If Not mIsScreen2Dataの処理中 Then
            InvokeScreen2Data()
        End If
    End Sub
    ''' <summary>
    ''' The day number is parsed from the button text. A day with a closing record shows a message
    ''' and cancels the click, so recorded days cannot be toggled.
    ''' </summary>
    Public Overrides Sub クライアントForm_Clickカレンダー日付_クリック前(ByVal sender As MyButton, ByRef isCancel As Boolean)
        Dim day As Integer = fc.ToInt(sender._My文字列, False)
        If m記録_〆 IsNot Nothing AndAlso m記録_〆(day) IsNot Nothing Then
            MsgBox(String.Format("{0}日は「〆({1})」記録があるのでクリックできません。", _
                    day, m記録_〆(day)._p記録区分.ToString), MsgBoxStyle.Exclamation)
            isCancel = True

        End If

    End Sub

End Class
