''' <summary>
''' Backs the visiting-rehab schedule popup form and connects its controls to the shared popup base
''' class. The constructor creates the form and makes it Run's current client form, keeping the
''' previous one. It wires change handlers, builds the shared data object from the control list,
''' user info and schedule, and copies the delivery-date flags. Startup initialises the controls,
''' then 初期表示処理 loads the schedule values into them. InvokeScreen2Data reads the controls back into
''' the schedule and replaces it with the base class's rebuilt, unit-calculated copy.
''' mIsScreen2Dataの処理中 starts True, so events fired during setup or during a recalculation do not
''' start another recalculation.
''' </summary>
Public Class c吹き出し_月間_14_訪問リハ : Inherits c吹き出し_画面_共通


    Public WithEvents クライアントForm As f吹き出し_14_訪問リハ
    Public mData As c吹き出し_データ_共通

    ''' <summary>
    ''' Uses indexes 1 to 31 for days of the month; index 0 is allocated by ReDim(31) but never read
    ''' or written.
    ''' </summary>
    Private m提供票日付リスト() As Boolean
    ''' <summary>
    ''' Starts True so that handlers wired in the constructor and events raised while the form is
    ''' filled do nothing. 初期表示処理 clears it, and InvokeScreen2Data sets it for the length of each
    ''' recalculation to block re-entry.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True
    Public Sub New(ByRef iスケジュールデータ As c月間スケジュール14_訪問リハ, ByRef riyosyaInf As c請求_利用者情報, ByRef i提供票_日付リスト() As Boolean, ByVal i中山間地域利用者リスト As List(Of String), ByVal iスケジュール内全事業所リスト As List(Of String), Optional ByVal i月間スケジュール_リスト As List(Of c月間DB_データ) = Nothing, Optional ByVal i週間スケジュール_リスト As List(Of c週間DB_データ) = Nothing)

        m事業所リスト.JigyosyoListOptionFukidasiSyurui = _
                    fc.ToInt(iスケジュールデータ.サービス種類, False)

        クライアントForm = New f吹き出し_14_訪問リハ

        ' The form that was current is stored before this popup's form replaces it as Run's client
        ' form.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm

        ' Handlers are attached before mData exists; this is harmless because the busy flag is
        ' still True, so they return early.
        AddHandler_Sub()

        mData = New c吹き出し_データ_共通(CreateControlList, riyosyaInf, iスケジュールデータ, Nothing)

        ' The optional lists replace mData's own lists only when they are supplied; otherwise
        ' mData keeps the lists it set up itself.
        If i月間スケジュール_リスト IsNot Nothing Then
            mData._月間スケジュール_リスト = i月間スケジュール_リスト
        End If
        If i週間スケジュール_リスト IsNot Nothing Then
            mData._週間スケジュール_リスト = i週間スケジュール_リスト
        End If


        チェック用中山間地域利用者リスト = i中山間地域利用者リスト
        チェック用スケジュール内全事業所リスト = iスケジュール内全事業所リスト
        ReDim m提供票日付リスト(31)
        ' With a delivery-date list, the calendar is locked and days 1 to 31 are copied, so the
        ' source array needs at least 32 elements. With Nothing, every day stays False and the
        ' calendar stays enabled.
        If i提供票_日付リスト IsNot Nothing Then
            クライアントForm.dateカレンダー.Enabled = False
            For i As Integer = 1 To 31
                m提供票日付リスト(i) = i提供票_日付リスト(i)
            Next
        End If

    End Sub

    Public Overrides ReadOnly Property 画面_base背景 As Windows.Forms.PictureBox
        Get
            Return クライアントForm.base背景
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_picタイトル As Windows.Forms.PictureBox
        Get
            Return クライアントForm.picタイトル
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lblサービス種類タイトル As Windows.Forms.Label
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

    Public Overrides ReadOnly Property 画面_lbl時間間隔 As Windows.Forms.Label
        Get
            Return クライアントForm.lblDuration
        End Get
    End Property

    ''' <summary>
    ''' This form has no start-day or end-day panel, so both properties return Nothing.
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

    Public Overrides ReadOnly Property 画面_lblMsg As Windows.Forms.Label
        Get
            Return クライアントForm.lblMsg
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl単位数 As Windows.Forms.Label
        Get
            Return クライアントForm.lbl単位数
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl事業所名称 As Windows.Forms.Label
        Get
            Return クライアントForm.lbl事業所名称
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_OK_ボタン As Windows.Forms.Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Cancel_ボタン As Windows.Forms.Button
        Get
            Return クライアントForm.btnCancel
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_削除_ボタン As Windows.Forms.Button
        Get
            Return クライアントForm.btn削除
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_ツールチップ As Windows.Forms.ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property

    ''' <summary>
    ''' The numbered checkboxes and panel of the form are exposed under the names the base class
    ''' expects.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_サービス提供強化加算 As Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox3
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_事業所提供地域 As Windows.Forms.Panel
        Get
            Return クライアントForm.Panel2
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_中山間地域利用者 As Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox4
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_同一建物居住減算 As Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox5
        End Get
    End Property


    Public Overrides ReadOnly Property 週間データ用_曜日 As String
        Get
            Return DirectCast(mData.スケジュールデータ, c月間スケジュール14_訪問リハ).週間データ用_曜日
        End Get
    End Property


    ''' <summary>
    ''' Builds a fresh schedule object from the stored schedule's add-on fields plus the given times
    ''' and office cache. The same-building reduction comes from the inherited 加算_同一建物居住減算, and
    ''' mData is left unchanged.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As c請求_基本
        '画面上にて更新・表示可能な情報を反映する
        Dim result As c月間スケジュール14_訪問リハ = Nothing

        Dim スケジュール As c月間スケジュール14_訪問リハ = DirectCast(mData.スケジュールデータ, c月間スケジュール14_訪問リハ)

        result = New c月間スケジュール14_訪問リハ(fc.ToInt(スケジュール.サービス種類, False), True, _
                            スケジュール.更新キー, jjV2, _
                mData.請求_利用者情報.公費リスト, サービス開始日時, サービス終了日時, _
                            スケジュール.短期集中リハビリ, スケジュール.退院日, _
                            スケジュール.対象_XX_サービス提供体制強化, _
                            スケジュール.Is中山間地域_利用者加算, _
                            スケジュール.有無_Is訪問介護連携加算, _
                            加算_同一建物居住減算)

        Return result
    End Function

    Public Overrides Sub クライアントForm_Myプログラム開始()

        With クライアントForm
            Me.InitContorols()

            ' Weekly mode sets up its own controls; monthly mode only shows the calendar.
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
    ''' errItems is always replaced by a new empty list, and the result is True.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo,
                                        ByRef errItems As List(Of String)) As Boolean

        fc._Assert(iキャッシュ_データ IsNot Nothing, "プロパティ確認：事業所情報がNothing")

        errItems = New List(Of String)
        Dim result As Boolean = True
        Dim msg As String = ""

        '2013/02/27
        Dim スケジュール As c月間スケジュール14_訪問リハ = DirectCast(mData.スケジュールデータ, c月間スケジュール14_訪問リハ)
        'サービス内容の値による判定は不能

        Dim j2 = iキャッシュ_データ

        Return result
    End Function
    Public Sub 初期表示処理()

        With クライアントForm
            Dim s = DirectCast(mData.スケジュールデータ, c月間スケジュール14_訪問リハ)
            ' なし is selected first, then the first character of 短期集中リハビリ picks a period. For
            ' example, "2.1月以内" selects 1月以内 and "3.3月以内" selects 3月以内; any other value leaves なし.
            .radio短期集中加算_なし.Checked = True
            .radio短期集中加算_1月以内.Checked = CStr("2") = Mid(s.短期集中リハビリ, 1, 1)
            .radio短期集中加算_3月以内.Checked = CStr("3") = Mid(s.短期集中リハビリ, 1, 1)

            ' The discharge date is copied only when it is not a null date.
            If mAdo.isNullDate(s.退院日) = False Then
                .date退院日._My日付 = s.退院日
            End If

            ' The default for the visiting-care link add-on is taken only when the schedule
            ' already has an office key.
            If "" <> s.FK_事業所 Then
                s_set訪問介護連携加算_デフォルト値()
            End If


            初期表示_共通(m提供票日付リスト)


            ' The flag is cleared before the call; otherwise InvokeScreen2Data would return at
            ' once and the first calculation would not run.
            mIsScreen2Dataの処理中 = False
            Me.InvokeScreen2Data()


        End With

        m事業所リスト.RefreshJigyosyoList()
    End Sub


    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)

        ' Skipped while loading or recalculating. When CheckBox1 is already ticked, a new office
        ' selection does not reset it, so a user's tick is kept.
        If mIsScreen2Dataの処理中 Then Exit Sub

        If クライアントForm.CheckBox1.Checked = False Then
            s_set訪問介護連携加算_デフォルト値()
        End If

    End Sub
    Public Overrides Function InvokeScreen2Data() As Boolean

        ' A nested call returns True without doing any work. Setting the flag stops events raised
        ' by the updates below from calling back in.
        If mIsScreen2Dataの処理中 Then Return True
        mIsScreen2Dataの処理中 = True

        MyBase.InvokeScreen2Data()

        Dim 開始時間, 終了時間 As String
        Dim 訪問介護連携加算_算定 As Boolean
        Dim エラー内容 As String

        '事業所を選択していなくてもeditを呼び出しているので、時間の設定がないとエラーになってしまう
        '一時的にOK／キャンセルを無効にしておく

        Dim スケジュール As c月間スケジュール14_訪問リハ = _
            DirectCast(mData.スケジュールデータ, c月間スケジュール14_訪問リハ)


        ' PK stays empty, so each recalculation clears the service code before the schedule is
        ' rebuilt.
        Dim 短期集中リハビリ, PK As String
        Dim 退院日 As Date
        短期集中リハビリ = CStr("1.なし")
        退院日 = Nothing
        PK = ""
        開始時間 = ""
        終了時間 = ""
        訪問介護連携加算_算定 = False


        With クライアントForm

            ' OK stays disabled while the calculation runs; this method does not enable it again.
            .btnOK.Enabled = False


            ' The radio choice becomes a coded string. If neither period is checked, the value
            ' stays "1.なし"; if both are checked, the later test makes "3.3月以内" win.
            If .radio短期集中加算_1月以内.Checked Then
                短期集中リハビリ = "2.1月以内"
            End If
            If .radio短期集中加算_3月以内.Checked Then
                短期集中リハビリ = "3.3月以内"
            End If

            退院日 = .date退院日._My日付

            ' Only text that parses as a time is taken; otherwise the time stays an empty string.
            If IsDate(.time開始時間.Text) Then
                開始時間 = 画面_text開始時間.Text
            End If

            If IsDate(.time終了時間.Text) Then
                終了時間 = 画面_text終了時間.Text
            End If


            訪問介護連携加算_算定 = .CheckBox1.Checked

        End With


        スケジュール.短期集中リハビリ = 短期集中リハビリ
        スケジュール.退院日 = 退院日
        スケジュール.有無_Is訪問介護連携加算 = 訪問介護連携加算_算定
        '2011/09/02
        スケジュール.サービスコード = PK


        エラー内容 = ""


        If エラー内容 <> "" Then
            スケジュール.ErrMsg = エラー内容

            With クライアントForm
                .lblMsg.Text = エラー内容
                .lbl単位数.Text = ""

                .picタイトル.Refresh()
            End With
        Else

            ' The schedule is replaced by the base class's rebuilt copy, which also carries the
            ' unit calculation.
            mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()

        End If

        ' Clears the busy flag so that later control changes can recalculate again.
        mIsScreen2Dataの処理中 = False

        Return True

    End Function

    ''' <summary>
    ''' Shared handler for the add-on and discharge-date controls; it runs a recalculation only when
    ''' none is in progress.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As Object, e As EventArgs)
        If mIsScreen2Dataの処理中 Then Exit Sub
        InvokeScreen2Data()
    End Sub
    ''' <summary>
    ''' Wires the three short-term radios, the discharge date and CheckBox1 to the shared
    ''' recalculation handler.
    ''' </summary>
    Private Sub AddHandler_Sub()

        AddHandler クライアントForm.radio短期集中加算_なし.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.radio短期集中加算_1月以内.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.radio短期集中加算_3月以内.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.date退院日._MyTextChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.CheckBox1.CheckedChanged, AddressOf クライアントForm_Value_Changed
    End Sub

    ''' <summary>
    ''' The base class handles the time change first; the recalculation then runs unless one is
    ''' already in progress.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If mIsScreen2Dataの処理中 Then Exit Sub
        InvokeScreen2Data()
    End Sub
    ''' <summary>
    ''' Same order as the time handler: base date handling first, then a recalculation when not
    ''' busy.
    ''' </summary>
    Public Overrides Sub クライアントForm_Clickカレンダー日付(sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If mIsScreen2Dataの処理中 Then Exit Sub
        InvokeScreen2Data()
    End Sub


    ''' <summary>
    ''' Sets CheckBox1's default for the visiting-care link add-on from the weekly or the monthly
    ''' schedule list, matching the popup's mode and the schedule's office.
    ''' </summary>
    Private Sub s_set訪問介護連携加算_デフォルト値()

        Dim スケジュール As c月間スケジュール14_訪問リハ = DirectCast(mData.スケジュールデータ, c月間スケジュール14_訪問リハ)

        With クライアントForm
            If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then

                mData.s_Set月単位加算のデフォルト値_週間スケジュールリストから(スケジュール.FK_事業所, _
                            c吹き出し_データ_共通.en加算_定義名.種類14_訪問介護連携加算, .CheckBox1, Nothing)

            Else

                mData.s_Set月単位加算のデフォルト値_月間スケジュールリストから _
                  (スケジュール.FK_事業所, c吹き出し_データ_共通.en加算_定義名.種類14_訪問介護連携加算, .CheckBox1, Nothing)
            End If


        End With
    End Sub


End Class
