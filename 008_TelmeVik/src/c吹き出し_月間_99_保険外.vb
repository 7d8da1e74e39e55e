' Drives the edit balloon for one non-insurance service entry in a monthly or weekly schedule: the
' constructor builds the form and the shared data object, and the form's start routine fills the
' controls from the stored schedule. Control changes flow through the event handlers into
' InvokeScreen2Data, which writes the form values back onto the schedule, re-runs setコードと名称コントロール
' to refresh price and fee labels, and has the base class rebuild the schedule. The flag
' mIsScreen2Dataの処理中 is shared by all of these paths so that programmatic control updates do not
' start a nested recalculation. Fees come from the shared Calc金額 overloads, which charge per time
' step, or a flat amount for the other billing kinds. Services shown per day-care date are checked
' against per-day closing (〆) records, which can lock the time fields and block calendar or list
' clicks.
Option Strict On
Option Explicit On


Public Class c吹き出し_月間_99_保険外
    Inherits c吹き出し_画面_共通
    Public WithEvents クライアントForm As f吹き出し_99_保険外
    Public mData As c吹き出し_データ_共通

    ''' <summary>
    ''' Care level per day of month, filled for indices 1 to 31 in the constructor; index 0 is left
    ''' unset.
    ''' </summary>
    Private m要介護度リスト(31) As String
    Private m提供票日付リスト() As Boolean '印刷予定のある日付か
    ''' <summary>
    ''' Re-entrancy guard: while True, InvokeScreen2Data returns at once and the value/calendar
    ''' handlers do nothing, so controls can be set from code without recursive recalculation.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = False
    ''' <summary>
    ''' Closing records indexed by day of month, filled by the shared day-care check; a non-Nothing
    ''' entry blocks clicking that day in the calendar.
    ''' </summary>
    Private m記録_〆() As cデータ_サービス開始終了記録
    Private m記録_入浴介助加算() As cデータ_入浴記録
    ''' <summary>
    ''' True when records lock the date and time; used to disable the time boxes and the time-mode
    ''' radio buttons.
    ''' </summary>
    Private mIs記録による日付Disable As Boolean
    Private mIs記録による入浴介助加算Disable As Boolean
    Private m記録_機能訓練加算() As cデータ_機能訓練記録01_基本
    Private mIs記録による機能訓練加算Disable As Boolean

    ''' <summary>
    ''' Swaps this form in as the current client form, keeping the previous one in
    ''' Run.SaveクライアントForm, then wires the handlers before mData is built from the control list.
    ''' </summary>
    Sub New(ByRef iスケジュールデータ As c月間スケジュール99_保険外, ByRef riyosyaInf As c請求_利用者情報, ByRef i提供票_日付リスト() As Boolean)
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)
        クライアントForm = New f吹き出し_99_保険外()
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        AddHandler_Sub()


        mData = New c吹き出し_データ_共通(CreateControlList(), riyosyaInf, DirectCast(iスケジュールデータ, c請求_基本), Nothing)

        クライアントForm.lbl通所日付別コメント.Visible = False
        Dim dev As c月間スケジュール99_保険外 = CType(mData.スケジュールデータ, c月間スケジュール99_保険外)
        Dim sinfo As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(dev.保険外コード)
        ' Only services marked for per-day-care-date display load the closing, bathing and
        ' training records; the shared check fills the m記録 arrays and Disable flags through its
        ' ByRef arguments.
        If sinfo.通所日付別で表示対象とする Then
            クライアントForm.lbl通所日付別コメント.Visible = True
            Call c吹き出し_月間_15_通所介護.s_Check通所系_記録関連(riyosyaInf, i提供票_日付リスト, iスケジュールデータ.intサービス種類, iスケジュールデータ.サービス開始_日時, _
                                   m記録_〆, mIs記録による日付Disable, m記録_入浴介助加算, mIs記録による入浴介助加算Disable, m記録_機能訓練加算, mIs記録による機能訓練加算Disable, _
                                   クライアントForm.dateカレンダー)
        End If


        ' Sized 0..31 so days index directly; if the caller passes a printed-date list, the
        ' calendar is locked and days 1 to 31 are copied, otherwise every entry stays False.
        ReDim m提供票日付リスト(31)
        If Not i提供票_日付リスト Is Nothing Then
            クライアントForm.dateカレンダー.Enabled = False
            For i As Integer = 1 To 31
                m提供票日付リスト(i) = i提供票_日付リスト(i)

            Next
        End If
        For i As Integer = 1 To 31
            m要介護度リスト(i) = riyosyaInf.保険証情報.要介護リスト(i)
        Next
    End Sub

#Region " c画面インタフェース 実装 "
    Public Overrides ReadOnly Property 画面_base背景() As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.base背景
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_picタイトル() As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.picタイトル
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lblサービス種類タイトル() As System.Windows.Forms.Label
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

    Public Overrides ReadOnly Property 画面_lbl時間間隔() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lblDuration
        End Get
    End Property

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
    Public Overrides ReadOnly Property 画面_lblMsg() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lblMsg
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl単位数() As System.Windows.Forms.Label

        Get
            Return クライアントForm.lbl単位数
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl事業所名称() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl事業所名称
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_OK_ボタン() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Cancel_ボタン() As System.Windows.Forms.Button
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

    Public Overrides ReadOnly Property 週間データ用_曜日() As String
        Get
            Return CType(mData.スケジュールデータ, c月間スケジュール99_保険外).週間データ用_曜日
        End Get
    End Property
    ''' <summary>
    ''' Builds a new schedule for the given start and end, copying code, unit, time flags, price and
    ''' provider name from the current schedule; the care level is looked up by the start's day of
    ''' month, so a start on the 15th reads m要介護度リスト(15).
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As c請求_基本
        Dim スケジュールデータ3 As c月間スケジュール99_保険外
        Dim o要介護度 As String
        Dim スケジュールデータ As c月間スケジュール99_保険外
        スケジュールデータ = CType(mData.スケジュールデータ, c月間スケジュール99_保険外)
        o要介護度 = m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))

        スケジュールデータ3 = New c月間スケジュール99_保険外(fc.ToInt(スケジュールデータ.サービス種類, False), True, スケジュールデータ.更新キー, jjV2, mData.請求_利用者情報.公費リスト, サービス開始日時, サービス終了日時, _
                                                         スケジュールデータ.保険外コード, スケジュールデータ.サービス単位, スケジュールデータ.有無_時間指定, スケジュールデータ.有無_時間重複チェック, _
                                                         スケジュールデータ.単価, スケジュールデータ.保険外事業所名)
        Return スケジュールデータ3

    End Function

    ''' <summary>
    ''' Resets the price, fee and provider labels and disables the time inputs before 初期表示処理 loads
    ''' the stored values; in weekly mode the "no time" radio is disabled.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            InitContorols()
            If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                InitControls_週間()
                .radio指定なし.Enabled = False

            Else
                .dateカレンダー.Visible = True
            End If

            .lblMsg.Text = "保険外サービスを指定してください"
            .lbl単価._My文字列 = ""
            .lbl分類.Text = ""
            .lbl提供者.Text = ""
            .lbl料金計算式.Text = ""
            .lbl料金._My文字列 = ""
            .time開始時間.Enabled = False
            .time終了時間.Enabled = False
            .chk時間重複.Enabled = False


            .num単価.Visible = False
            .hist保険外事業所名.Visible = False
            .hist保険外事業所名._Myデータ読込み("")


            初期表示処理()
        End With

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

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True

    End Function

    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As System.Collections.Generic.List(Of String)) As Boolean
        Call fc._Assert(iキャッシュ_データ IsNot Nothing, "プロパティ確認：事業所情報がNothing")
        errItems = New List(Of String)
        Dim b As Boolean = True

        Dim e As String = ""
        Dim スケジュールデータ As c月間スケジュール99_保険外 = CType(mData.スケジュールデータ, c月間スケジュール99_保険外)
        With iキャッシュ_データ
        End With
        Return b
    End Function


#End Region

    ''' <summary>
    ''' The guard is held while the fixed-price box is filled for unit 3, so its TextChanged handler
    ''' does not recalculate from a half-loaded form; one explicit InvokeScreen2Data then runs after
    ''' the common initial display.
    ''' </summary>
    Public Sub 初期表示処理()
        With クライアントForm

            Dim スケジュールデータ As c月間スケジュール99_保険外 = CType(mData.スケジュールデータ, c月間スケジュール99_保険外)
            Dim hokengaijigyosyomei As String = スケジュールデータ.保険外事業所名

            Dim sinfo As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(スケジュールデータ.保険外コード)
            mIsScreen2Dataの処理中 = True
            Dim tanka As String = スケジュールデータ.単価
            If fc.ToInt(スケジュールデータ.サービス単位, False) = 3 Then
                .num単価.TextBox1.Text = tanka
                .num単価.Refresh()
            End If
            mIsScreen2Dataの処理中 = False
            Call setコードと名称コントロール()

            If mData.スケジュールデータ.サービスコード = "" Then

            End If

            Call 初期表示_共通(m提供票日付リスト)
            mIsScreen2Dataの処理中 = False
            InvokeScreen2Data()

            ' The later assignments replace the time boxes' enabled state with the record lock, so
            ' only the overlap checkbox keeps the radio-based value.
            .time開始時間.Enabled = .radio指定あり.Checked
            .time終了時間.Enabled = .radio指定あり.Checked
            .chk時間重複.Enabled = .radio指定あり.Checked

            .time開始時間.Enabled = Not mIs記録による日付Disable
            .time終了時間.Enabled = Not mIs記録による日付Disable
            .radio指定あり.Enabled = Not mIs記録による日付Disable

            ' Per-day-care-date services must carry a time, so "no time" stays disabled for them
            ' whatever the record lock says.
            If sinfo.通所日付別で表示対象とする Then
                .radio指定なし.Enabled = False
            Else
                .radio指定なし.Enabled = Not mIs記録による日付Disable
            End If

            If PropIni.IsDebug_保険外サービス事業所名_入力あり Then
                ' When the debug setting allows it and the schedule's provider key equals the
                ' literal "000000000000_0", the free-text provider name box is shown with the
                ' stored name.
                If "000000000000_0" = スケジュールデータ.FK_事業所 Then
                    .lbl提供者.Text = "提供者："
                    .hist保険外事業所名.Visible = True
                    .hist保険外事業所名._Myデータ取得または設定 = hokengaijigyosyomei
                End If
            End If
        End With
        m保険外サービスリスト.RefreshHokengaiList()
    End Sub


    ''' <summary>
    ''' Mirrors the schedule's time mode and times into the form, then uses the service master to
    ''' fill name, category, provider, price, unit label and fee formula, writing the provider key,
    ''' service unit and 保険外_単価 back onto the schedule.
    ''' </summary>
    Private Sub setコードと名称コントロール()
        With クライアントForm
            mIsScreen2Dataの処理中 = True

            Dim 保険外スケジュールデータ As c月間スケジュール99_保険外 = CType(mData.スケジュールデータ, c月間スケジュール99_保険外)

            ' Time mode is read from the first character of the stored text, so "2.あり" selects
            ' timed entry and any other value clears the times.
            If Mid(保険外スケジュールデータ.有無_時間指定, 1, 1) <> "2" Then '27-5-7
                .radio指定なし.Checked = True
                .time開始時間.Text = ""
                .time終了時間.Text = ""
            Else
                .chk時間重複.Checked = Mid(保険外スケジュールデータ.有無_時間重複チェック, 1, 1) = "2"
                .radio指定あり.Checked = True
                Dim st As String = fc.d日付関係.時間HM(保険外スケジュールデータ.サービス開始_日時, False)
                Dim ed As String = fc.d日付関係.時間HM(保険外スケジュールデータ.サービス終了_日時, False)

                ' A 00:00–23:59 span, or a null start or end, is shown as empty time boxes rather
                ' than as a full-day range.
                If st = "00:00" AndAlso ed = "23:59" Then
                    st = ""
                    ed = ""
                End If
                If mAdo.isNullDate(保険外スケジュールデータ.サービス開始_日時) Then st = ""
                If mAdo.isNullDate(保険外スケジュールデータ.サービス終了_日時) Then ed = ""
                .time開始時間.Text = st
                .time終了時間.Text = ed
            End If


            Dim sinfo As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(保険外スケジュールデータ.保険外コード)

            ' An empty 課金コード means the code was not found in the master; then nothing else is
            ' updated.
            If sinfo.課金コード <> "" Then
                .lbl事業所名称.Text = sinfo.課金名称
                .lbl分類.Text = "分類：" & sinfo.分類

                Dim sJijosyoInfo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(sinfo.FK_サービス事業者)
                ' A provider found in the cache is shown and its key is copied onto the schedule;
                ' the "000000000000_0" key instead shows the stored free-text name.
                If sJijosyoInfo.PK_サービス事業者 <> "" Then
                    .lbl提供者.Text = "提供者：" & sJijosyoInfo.名称
                    保険外スケジュールデータ.FK_事業所 = sinfo.FK_サービス事業者

                    .lbl事業所名称.ForeColor = Color.Blue
                ElseIf sinfo.FK_サービス事業者 = "000000000000_0" Then
                    .lbl提供者.Text = "提供者："
                    .hist保険外事業所名._Myデータ取得または設定 = 保険外スケジュールデータ.保険外事業所名
                Else
                    .lbl提供者.Text = ""
                End If
                ' Price is right-aligned to 11 characters with thousands separators, e.g. 1500
                ' becomes "      1,500"; unit 3 shows "(指定)" instead.
                .lbl単価._My文字列 = "" & String.Format("{0,11:###,###,##0}", sinfo.金額)
                If fc.ToInt(sinfo.料金計算単位, False) = 3 Then
                    .lbl単価._My文字列 = "(指定)"
                End If
                .lbl単価.Refresh()
                ' Time-based billing (unit starting "2") labels the step, e.g. step 15 gives
                ' "15分・回" and step 0 or 60 gives "時間・回", and forces timed entry.
                If Mid(sinfo.料金計算単位, 1, 1) = "2" Then '時間単位の場合

                    If fc.ToInt(sinfo.刻み単位, False) = 0 OrElse fc.ToInt(sinfo.刻み単位, False) = 60 Then
                        .lbl単価単位.Text = "時間・回"
                    Else
                        .lbl単価単位.Text = sinfo.刻み単位 & "分・回"
                    End If
                    .radio指定なし.Enabled = False
                    .radio指定あり.Checked = True
                    .radio指定あり.Enabled = Not mIs記録による日付Disable

                    .time開始時間.Enabled = Not mIs記録による日付Disable
                    .time終了時間.Enabled = Not mIs記録による日付Disable


                    .chk時間重複.Enabled = True
                Else
                    .lbl単価単位.Text = "時間・回"
                    .radio指定なし.Enabled = Not mIs記録による日付Disable
                End If
                If Mid(sinfo.料金計算単位, 1, 1) = "2" Then '時間単位の場合
                    .radio指定なし.Enabled = False
                    .radio指定なし.Checked = False
                End If
                ' Both branches copy the master's unit onto the schedule; only unit 3 shows the
                ' editable price box.
                If Mid(sinfo.料金計算単位, 1, 1) = "3" Then
                    保険外スケジュールデータ.サービス単位 = sinfo.料金計算単位
                    .num単価.Visible = True
                Else

                    保険外スケジュールデータ.サービス単位 = sinfo.料金計算単位
                    .num単価.Visible = False
                End If
                '一つ料金かかる場合のチェック 2017/10/26
                Dim slist As Boolean() = .dateカレンダー._My選択日リスト '1リスト
                Dim i1月合計行数 As Integer = 0
                For i31 As Integer = 1 To 31
                    If slist(i31) Then
                        i1月合計行数 += 1 '選択行数
                    End If
                Next

                ' Untimed entry: fee is price times selected days, e.g. price "1,500" with 4 days
                ' gives "(料金単価：1,500円×4回 = 6,000円)"; for unit 3 the price comes from the edit box
                ' with commas stripped.
                If .radio指定なし.Checked Then
                    Dim tanka As String = .lbl単価._My文字列
                    .lbl料金._My文字列 = tanka

                    If Mid(sinfo.料金計算単位, 1, 1) = "3" Then
                        tanka = Format(fc.ToInt(Replace(.num単価.TextBox1.Text, ",", ""), True), "##,##0")
                    End If

                    .lbl料金.Refresh()
                    .lbl料金計算式.Text = "(料金単価：" & tanka & "円×" & i1月合計行数 & "回 = " & Format(fc.ToInt(Replace(tanka, ",", ""), True) * i1月合計行数, "##,##0") & "円)"


                    ' The stored start and end are saved and put back after the time boxes are
                    ' blanked, so clearing the boxes leaves the schedule's dates as they were.
                    Dim xc As Date = 保険外スケジュールデータ.サービス開始_日時
                    Dim xy As Date = 保険外スケジュールデータ.サービス終了_日時
                    .time開始時間.Text = ""
                    .time終了時間.Text = ""
                    保険外スケジュールデータ.サービス開始_日時 = xc
                    保険外スケジュールデータ.サービス終了_日時 = xy
                Else '時間単位の場合

                    .lbl料金._My文字列 = ""
                    .lbl料金.Refresh()
                    .lbl料金計算式.Text = ""
                    If データ_週間or月間 = en.吹き出し_週間or月間.月間 AndAlso mAdo.isNullDate(保険外スケジュールデータ.サービス開始_日時) = False Then

                    End If
                    Dim edt_dbl As Date
                    Dim stt_dbl As Date

                    ' Times are placed on the fixed day 2099-01-01 so only clock time matters; if
                    ' end is before start, e.g. 22:00–01:00, the end is moved by 翌日または前日 with
                    ' offset 1, which gives 180 minutes.
                    If i1月合計行数 > 0 Then
                        If "" <> .time開始時間.Text AndAlso IsDate(.time開始時間.Text) Then stt_dbl = CType("2099-01-01 " & .time開始時間.Text, Date)
                        If "" <> .time終了時間.Text AndAlso IsDate(.time終了時間.Text) Then edt_dbl = CType("2099-01-01 " & .time終了時間.Text, Date)
                        If Not mAdo.isNullDate(stt_dbl) AndAlso Not mAdo.isNullDate(edt_dbl) Then
                            If edt_dbl < stt_dbl Then
                                stt_dbl = CType("2099-01-01 " & .time開始時間.Text, Date)
                                edt_dbl = CType(fc.d日付関係.翌日または前日(CType("2099-01-01", DateTime), 1) & " " & .time終了時間.Text, Date)
                            Else
                                stt_dbl = CType("2099-01-01 " & .time開始時間.Text, Date)
                                edt_dbl = CType("2099-01-01 " & .time終了時間.Text, Date)
                            End If
                        End If
                        Dim int計 As Integer = 0
                        Dim int回数 As Integer = 0
                        ' Timed fee from the shared calculator; for unit 3 it is replaced by
                        ' edited price times selected days, e.g. 2,000 × 3 = 6,000.
                        Calc金額(stt_dbl, edt_dbl, sinfo.金額, sinfo.料金計算単位, sinfo.刻み単位, int計, int回数)
                        Dim int変更後単価 As Integer = 0
                        If Mid(sinfo.料金計算単位, 1, 1) = "3" Then
                            int回数 = i1月合計行数
                            int変更後単価 = fc.ToInt(Replace(Me.クライアントForm.num単価.TextBox1.Text, ",", ""), True)
                            Me.クライアントForm.lbl単価._My文字列 = Format(int変更後単価, "#,###,##0")
                            int計 = int変更後単価 * int回数
                        End If

                        If mAdo.isNullInt(int計) = False Then

                            .lbl料金._My文字列 = String.Format("{0,11:###,###,##0}", CInt(int計))
                            .lbl料金.Refresh()

                            .lbl料金計算式.Text = "(料金単価：" & Me.クライアントForm.lbl単価._My文字列 & "円×" & int回数 & " = " & String.Format("{0,11:###,###,##0}", CInt(int計)) & "円)"
                            ' What is stored as 保険外_単価 depends on the unit: the total for unit 3,
                            ' the master amount for unit 2, otherwise int変更後単価.
                            If Mid(sinfo.料金計算単位, 1, 1) = "3" Then
                                保険外スケジュールデータ.保険外_単価 = int計
                            ElseIf Mid(sinfo.料金計算単位, 1, 1) = "2" Then
                                保険外スケジュールデータ.保険外_単価 = sinfo.金額
                            Else
                                保険外スケジュールデータ.保険外_単価 = int変更後単価
                            End If
                        End If
                    End If
                End If
            Else 'データ異常 2012/08/03
            End If
            ' Clears the guard even when the caller set it, so callers that need it afterwards,
            ' such as InvokeScreen2Data, set it again.
            mIsScreen2Dataの処理中 = False
        End With
    End Sub

    ''' <summary>
    ''' Looks up amount, unit and step by service code and delegates to the overload below.
    ''' </summary>
    Public Shared Sub Calc金額(ByVal stTime As Date, ByVal edTime As Date, ByVal i保険外サービスコード As String, ByRef o金額 As Integer, ByRef o回数 As Integer)
        Dim sinfo As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(i保険外サービスコード)
        Calc金額(stTime, edTime, sinfo.金額, sinfo.料金計算単位, sinfo.刻み単位, o金額, o回数)
    End Sub
    ''' <summary>
    ''' Amount starts at 0 and count at 1; for unit "1" or "3" the amount is the unit price with
    ''' count 1, and any other unit leaves 0.
    ''' </summary>
    Public Shared Sub Calc金額(ByVal stTime As Date, ByVal edTime As Date, ByVal i単価 As Integer, ByVal i料金計算単位 As String, ByVal i刻み単位 As String, ByRef o金額 As Integer, ByRef o回数 As Integer)
        o金額 = 0
        o回数 = 1
        If Mid(i料金計算単位, 1, 1) = "2" Then '時間単位の場合
            ' Time-based billing with a missing start or end returns amount 0 and count 1.
            If mAdo.isNullDate(stTime) OrElse mAdo.isNullDate(edTime) Then
                Exit Sub
            End If
            ' Minutes are divided by the step and truncated toward zero: 09:00–11:45 is 165
            ' minutes, giving 11 at step 15 and 2 at step 0 or 60; any other step leaves the raw
            ' minute count as the count.
            Dim nowsa As Long = DateDiff(DateInterval.Minute, stTime, edTime)

            If fc.ToInt(i刻み単位, False) = 10 Then
                nowsa = CLng(Fix(nowsa / 10))
            ElseIf fc.ToInt(i刻み単位, False) = 15 Then
                nowsa = CLng(Fix(nowsa / 15))
            ElseIf fc.ToInt(i刻み単位, False) = 30 Then
                nowsa = CLng(Fix(nowsa / 30))
            ElseIf fc.ToInt(i刻み単位, False) = 0 OrElse fc.ToInt(i刻み単位, False) = 60 Then
                nowsa = CLng(Fix(nowsa / 60))
            End If

            o回数 = CInt(nowsa)
            o金額 = i単価 * o回数
        ElseIf Mid(i料金計算単位, 1, 1) = "1" Then '最小初回単位の場合

            o金額 = i単価
        ElseIf Mid(i料金計算単位, 1, 1) = "3" Then  '最小初回単位の場合 2017/10/24
            o金額 = i単価
        End If
    End Sub


    ''' <summary>
    ''' Reads the form into the schedule, refreshes labels through setコードと名称コントロール, then replaces
    ''' mData's schedule with the base class's rebuilt schedule and unit calculation.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        If mIsScreen2Dataの処理中 Then
            Return True
        End If

        mIsScreen2Dataの処理中 = True
        MyBase.InvokeScreen2Data()
        Dim stTime As String = ""
        Dim edTime As String = ""
        Dim kinou_name As String = ""
        ' Flags use the stored "1.なし"/"2.あり" texts, whose first character is what the other
        ' methods test.
        Dim jikan_nasi As String = "1.なし"
        Dim kyotaku_kasan_taisyou_kyoyositumono As String = "1.なし"

        Dim hokengaijigyosyomei As String = "" '27-5-9

        Dim スケジュールデータ As c月間スケジュール99_保険外 = CType(mData.スケジュールデータ, c月間スケジュール99_保険外)
        With スケジュールデータ
            '時間なし関連
            With クライアントForm
                .btnOK.Enabled = False
                If .radio指定あり.Checked Then
                    jikan_nasi = "2.あり"
                End If
                If .chk時間重複.Checked Then
                    kyotaku_kasan_taisyou_kyoyositumono = "2.あり"
                End If
                ' Times are taken only when timed entry is selected and the text parses as a time;
                ' otherwise the schedule keeps its previous start and end.
                If IsDate(.time開始時間.Text) Then
                    If Mid(jikan_nasi, 1, 1) = "2" Then
                        stTime = Trim(画面_text開始時間.Text)
                    End If
                End If
                If IsDate(.time終了時間.Text) Then
                    If Mid(jikan_nasi, 1, 1) = "2" Then
                        edTime = 画面_text終了時間.Text
                    End If
                End If

                If fc.ToInt(スケジュールデータ.サービス単位, False) = 3 Then
                    スケジュールデータ.単価 = fc.ToInt(Replace(.num単価.TextBox1.Text, ",", ""), True).ToString
                End If
                hokengaijigyosyomei = .hist保険外事業所名._Myデータ取得または設定
            End With
            .有無_時間指定 = jikan_nasi
            .有無_時間重複チェック = kyotaku_kasan_taisyou_kyoyositumono
            .保険外事業所名 = hokengaijigyosyomei
            ' Start and end are rebuilt from the calendar's default year, month and day plus the
            ' entered time, e.g. default day 10 and "09:30" give 09:30 on the 10th of that month.
            If "" <> stTime Then .サービス開始_日時 = CType(DateSerial(fc.d日付関係.西暦Y_Int(クライアントForm.dateカレンダー._Myデフォルト年月), fc.d日付関係.西暦M_Int(クライアントForm.dateカレンダー._Myデフォルト年月), クライアントForm.dateカレンダー._Myデフォルト日付) & " " & stTime, DateTime)
            If "" <> edTime Then .サービス終了_日時 = CType(DateSerial(fc.d日付関係.西暦Y_Int(クライアントForm.dateカレンダー._Myデフォルト年月), fc.d日付関係.西暦M_Int(クライアントForm.dateカレンダー._Myデフォルト年月), クライアントForm.dateカレンダー._Myデフォルト日付) & " " & edTime, DateTime)

            .サービスコード = kinou_name

            Call setコードと名称コントロール()
            ' setコードと名称コントロール clears the guard on exit, so it is set again to cover the schedule
            ' rebuild.
            mIsScreen2Dataの処理中 = True

            Dim noMsg As String = ""
            If "" <> noMsg Then
                .ErrMsg = noMsg
                With クライアントForm
                    .lblMsg.Text = noMsg
                    .lbl単位数.Text = ""
                    .picタイトル.Refresh()
                End With
            Else
                ' Entries without a time are marked as once-per-unit schedules before the rebuild.
                .Is保険外_一回単位_スケジュール = Mid(.有無_時間指定, 1, 1) = "1"
                mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
            End If
        End With
        mIsScreen2Dataの処理中 = False
        Return True
    End Function

    ''' <summary>
    ''' Shared handler for the radios, overlap checkbox, price box and provider name; for time-based
    ''' units it forces timed entry unless records lock the date, then enables or clears the time
    ''' boxes to match before recalculating.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIsScreen2Dataの処理中 = False Then
            Dim スケジュールデータ As c月間スケジュール99_保険外 = CType(mData.スケジュールデータ, c月間スケジュール99_保険外)
            With クライアントForm

                If Mid(スケジュールデータ.サービス単位, 1, 1) = "2" Then '時間単位の場合
                    .radio指定なし.Enabled = False
                    .radio指定あり.Checked = mIs記録による日付Disable = False

                Else
                    .radio指定なし.Enabled = Not mIs記録による日付Disable
                End If
                If .radio指定なし.Checked Then
                    .time開始時間.Enabled = False
                    .time開始時間.Text = ""
                    .time終了時間.Enabled = False
                    .time終了時間.Text = ""
                    .chk時間重複.Enabled = False
                Else
                    .time開始時間.Enabled = Not mIs記録による日付Disable
                    .time終了時間.Enabled = Not mIs記録による日付Disable

                    .chk時間重複.Enabled = True
                End If
            End With
            InvokeScreen2Data()
        End If
    End Sub

#Region "歯科関連"
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.chk時間重複.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.radio指定あり.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.radio指定なし.CheckedChanged, AddressOf クライアントForm_Value_Changed
        ' Time boxes use their own handlers so that partial text, which does not parse as a time,
        ' does not trigger a recalculation.
        AddHandler クライアントForm.time開始時間.TextBox1.TextChanged, AddressOf クライアントForm_開始時間_TextChanged
        AddHandler クライアントForm.time終了時間.TextBox1.TextChanged, AddressOf クライアントForm_終了時間_TextChanged
        AddHandler クライアントForm.num単価.TextBox1.TextChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.hist保険外事業所名._MyTextChanged, AddressOf クライアントForm_Value_Changed
    End Sub

    Private Sub クライアントForm_開始時間_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsDate(クライアントForm.time開始時間.Text) Then
            InvokeScreen2Data()
        End If
    End Sub
    Private Sub クライアントForm_終了時間_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsDate(クライアントForm.time終了時間.Text) Then
            InvokeScreen2Data()
        End If
    End Sub
    ''' <summary>
    ''' The base class handles the click first so the selected-day list is updated before fees are
    ''' recounted.
    ''' </summary>
    Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If mIsScreen2Dataの処理中 = False Then
            InvokeScreen2Data()
        End If
    End Sub
    ''' <summary>
    ''' Only per-day-care-date services are checked; the clicked button's text is the day number,
    ''' and a closing record on that day cancels the click with a message.
    ''' </summary>
    Public Overrides Sub クライアントForm_Clickカレンダー日付_クリック前(ByVal sender As MyButton, ByRef isCancel As Boolean)
        Dim スケジュールデータ As c月間スケジュール99_保険外 = CType(mData.スケジュールデータ, c月間スケジュール99_保険外)
        Dim sinfo As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(スケジュールデータ.保険外コード)
        If sinfo.通所日付別で表示対象とする Then
            'OK
        Else
            Exit Sub
        End If
        Dim i日付 As Integer = fc.ToInt(sender._My文字列, False)
        If Not m記録_〆 Is Nothing AndAlso Not m記録_〆(i日付) Is Nothing Then
            MsgBox(String.Format("{0}日は「〆({1})」記録があるのでクリックできません。", i日付, m記録_〆(i日付)._p記録区分.ToString()), MsgBoxStyle.Exclamation)
            isCancel = True
        End If

    End Sub

    ''' <summary>
    ''' Before another service is chosen: a per-day-care-date service is refused if any selected day
    ''' of the billing month has a closing record and the current code differs from the new one.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        Dim PK_保険外 As String = m保険外サービスリスト.クリックされようとしている保険外サービスKey
        If PK_保険外 <> "" Then
            Dim 保険外_コード As String = mCashManager.Get保険外サービスコード_From更新キー(PK_保険外)
            Dim sinfo As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(保険外_コード)
            If sinfo.課金コード <> "" Then
                If sinfo.通所日付別で表示対象とする Then
                    For i31 As Integer = 1 To fc.d日付関係.日付D_Int(請求_利用者情報.請求年月_月末)
                        If クライアントForm.dateカレンダー._My選択日リスト(i31) = True Then

                            Dim a日付 As Date = fc.d日付関係.西暦YMD_Date日指定(請求_利用者情報.請求年月_月初, i31)
                            Dim stt1 As cデータ_サービス開始終了記録 = 請求_利用者情報.f_Findサービス〆記録(a日付)
                            If stt1 IsNot Nothing Then
                                Dim sdev1 As c月間スケジュール99_保険外 = CType(mData.スケジュールデータ, c月間スケジュール99_保険外)
                                If sdev1.保険外コード <> sinfo.課金コード Then
                                    MsgBox(String.Format("「〆({0})」記録があるので、通所日付別「{2}」は選択できません。({1})", en.サービス開始終了記録.終了.ToString, fc.d日付関係.和暦MD(a日付, False), sinfo.課金名称), MsgBoxStyle.Exclamation)
                                    isCancel = True
                                    Exit Sub
                                End If
                            End If
                        End If
                    Next
                End If
                ' Outside care-support mode, services whose provider key is "000000000000_0" are
                ' refused.
                If fc.Is居宅支援モード Then
                    Exit Sub
                Else
                    If sinfo.FK_サービス事業者 = "000000000000_0" Then
                        Dim s As String = "居宅支援モード以外で、この保険外サービス（" & sinfo.課金名称 & "）は指定できません"
                        MsgBox(s)
                        isCancel = True
                        Exit Sub
                    End If
                End If
            Else
            End If
        Else
        End If

    End Sub

    ''' <summary>
    ''' The provider-name handler is removed while the name is cleared and labels refreshed, so the
    ''' change does not run Value_Changed; it is added back after the recalculation.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
        Dim sinfo As c請求_基本 = スケジュール_請求_基本()
        Dim sdev1 As c月間スケジュール99_保険外 = CType(mData.スケジュールデータ, c月間スケジュール99_保険外)
        sdev1.保険外コード = mCashManager.Get保険外サービスコード_From更新キー(PK_Key)

        RemoveHandler クライアントForm.hist保険外事業所名._MyTextChanged, AddressOf クライアントForm_Value_Changed
        sinfo.保険外事業所名 = ""
        Call setコードと名称コントロール()
        InvokeScreen2Data()
        AddHandler クライアントForm.hist保険外事業所名._MyTextChanged, AddressOf クライアントForm_Value_Changed

        With クライアントForm
            Dim sinfo2 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(sdev1.保険外コード)
            If "000000000000_0" = sinfo2.FK_サービス事業者 Then
                .lbl提供者.Text = "提供者："
                .hist保険外事業所名.Visible = True
            Else
                .hist保険外事業所名.Visible = False
            End If
            .lbl通所日付別コメント.Visible = False
            .radio指定なし.Enabled = True
            ' Per-day-care-date services show their note and force timed entry with "no time"
            ' disabled.
            If sinfo2.通所日付別で表示対象とする Then
                .lbl通所日付別コメント.Visible = True
                .radio指定あり.Checked = True
                .radio指定なし.Enabled = False
            End If


        End With
        画面_base背景.Focus()

    End Sub

    ''' <summary>
    ''' Saves the provider name history box when OK is pressed.
    ''' </summary>
    Public Overrides Sub btnOK_Click_Extra()
        クライアントForm.hist保険外事業所名._Myデータ保存("")
    End Sub

#End Region

End Class
