''' <summary>
''' Drives the edit form for one visiting-bath schedule entry and keeps its schedule data in step
''' with what the user enters. The constructor creates the form, registers it in Run.クライアントForm in
''' place of the previous one, and wires the two checkboxes to a shared change handler. It exposes
''' the form's controls to the base class through the 画面_ overrides. It also fills mData with the
''' user, the schedule and a control list. クライアントForm_Myプログラム開始 sets up the controls and calls
''' 初期表示処理, which loads the checkboxes from the schedule and runs InvokeScreen2Data. Every checkbox,
''' time or calendar change then calls InvokeScreen2Data again, guarded by the shared
''' IsScreen2Dataの処理中 flag so that changes made during a recalculation do not start another one.
''' </summary>
Public Class c吹き出し_月間_12_訪問入浴
    Inherits c吹き出し_画面_共通
    Public WithEvents クライアントForm As f吹き出し_12_訪問入浴
    Public mData As c吹き出し_データ_共通
    Private m提供票日付リスト() As Boolean

    Public Sub New(ByRef iスケジュールデータ As c月間スケジュール12_訪問入浴,
                    ByRef riyosyaInf As c請求_利用者情報,
                    ByRef i提供票_日付リスト() As Boolean,
                    ByVal i中山間地域事業所リスト As List(Of String),
                    ByVal i中山間地域利用者リスト As List(Of String),
                    ByVal iスケジュール内全事業所リスト As List(Of String))

        ' The base class's office list is filtered by this schedule's service type, converted to
        ' an integer before the form exists.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)
        クライアントForm = New f吹き出し_12_訪問入浴

        'Screen(=クライアントForm)をサブフォームではなく、トップウインドウで表示する。
        Run.SaveクライアントForm = Run.クライアントForm
        '
        Run.クライアントForm = クライアントForm
        '
        AddHandler_Sub()

        mData = New c吹き出し_データ_共通(MyBase.CreateControlList(), riyosyaInf, iスケジュールデータ, Nothing)
        チェック用中山間地域事業所リスト = i中山間地域事業所リスト
        チェック用中山間地域利用者リスト = i中山間地域利用者リスト
        チェック用スケジュール内全事業所リスト = iスケジュール内全事業所リスト

        ' ReDim (31) gives indices 0 to 31, so a day number is used directly as an index: day 15
        ' is element 15 and element 0 is never set. With no list passed in, every day stays False.
        ReDim m提供票日付リスト(31)
        ' When a day list is supplied, the calendar is locked and days 1 to 31 are copied. The
        ' source array must therefore have at least 32 elements.
        If i提供票_日付リスト IsNot Nothing Then
            クライアントForm.dateカレンダー.Enabled = False
            For i As Integer = 1 To 31
                m提供票日付リスト(i) = i提供票_日付リスト(i)
            Next
        End If

    End Sub
    '
#Region " Read Only Properties"

    Public Overrides ReadOnly Property 画面_base背景 As PictureBox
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
    ''' This form has no start-day or end-day panel, so Nothing is returned and callers must allow
    ''' for it.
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

    ''' <summary>
    ''' The meaning of each generic designer control (CheckBox1, CheckBox3, Panel2, RadioButton1 to
    ''' 4 and so on) is fixed only by these mappings. Renaming a control in the form means updating
    ''' this mapping.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_サービス提供強化加算() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox3
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_事業所提供地域() As System.Windows.Forms.Panel
        Get
            Return クライアントForm.Panel2
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_中山間地域事業所() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_中山間地域利用者() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox4
        End Get
    End Property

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

    Public Overrides ReadOnly Property 画面_同一建物居住減算() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox5
        End Get
    End Property

    Public Overrides ReadOnly Property 週間データ用_曜日() As String
        Get
            ' The cast fails with InvalidCastException if mData holds any schedule type other than
            ' the visiting-bath one.
            Return (CType(mData.スケジュールデータ, c月間スケジュール12_訪問入浴)).週間データ用_曜日
        End Get
    End Property

#End Region ' Read Only Properties
    '
#Region "Public Function"
    ''' <summary>
    ''' The new schedule takes the service type, update key, bath flags and area flags from the
    ''' current schedule. It combines them with the given dates, office and public-subsidy list, and
    ''' with the base class's 加算 settings.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As c請求_基本
        Dim ret As c月間スケジュール12_訪問入浴 = Nothing
        Dim スケジュール首都圏 As c月間スケジュール12_訪問入浴 = CType(mData.スケジュールデータ, c月間スケジュール12_訪問入浴)

        ret = New c月間スケジュール12_訪問入浴(fc.ToInt(スケジュール首都圏.サービス種類, False), True, スケジュール首都圏.更新キー, jjV2, mData.請求_利用者情報.公費リスト, サービス開始日時, サービス終了日時, _
            スケジュール首都圏.有無_清拭_部分浴, スケジュール首都圏.有無_3人職員, スケジュール首都圏.対象_XX_サービス提供体制強化, _
            スケジュール首都圏.Is中山間地域_事業所加算, スケジュール首都圏.Is中山間地域_利用者加算, _
            加算_介護職員処遇改善加算, _
            加算_同一建物居住減算)

        Return ret

    End Function

#End Region '"Public Function"

    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            InitContorols()

            ' For weekly data, the weekly control setup runs and the calendar visibility is left
            ' unchanged. For monthly data, the calendar is shown.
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

    ''' <summary>
    ''' No extra checks apply to this service type, so every entry passes.
    ''' </summary>
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean

        Return True

    End Function

    ''' <summary>
    ''' errItems is always replaced with a new empty list, and True is returned once the office
    ''' cache passes the assertion.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean

        fc._Assert(iキャッシュ_データ IsNot Nothing, "プロパティ確認：事業所情報がNothing")
        errItems = New List(Of String)

        Dim ret As Boolean = True
        Dim tmpMsg As String = ""

        With CType(mData.スケジュールデータ, c月間スケジュール12_訪問入浴)
        End With

        With iキャッシュ_データ
        End With

        Return ret

    End Function
    '
#Region "Pricate Function"
    Public Sub 初期表示処理()
        With クライアントForm
            Dim sData As c月間スケジュール12_訪問入浴 = CType(mData.スケジュールデータ, c月間スケジュール12_訪問入浴)

            ' The stored flags are strings such as "2.該当" or "1.非該当" written by InvokeScreen2Data,
            ' and only the first character is compared. "2.該当" checks the box, while "1.非該当" or an
            ' empty string leaves it clear.
            .chk清拭.Checked = ("2" = Mid(sData.有無_清拭_部分浴, 1, 1))
            .chk職員３人.Checked = ("2" = Mid(sData.有無_3人職員, 1, 1))

            If mData.スケジュールデータ.サービスコード = "" Then

            End If

            初期表示_共通(m提供票日付リスト)

            ' The guard is cleared first so that the following call actually recalculates instead
            ' of returning early.
            IsScreen2Dataの処理中 = False
            Me.InvokeScreen2Data()
        End With

        ' The office list is refreshed only after the screen values and the schedule have been
        ' recalculated.
        m事業所リスト.RefreshJigyosyoList()

    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean
        ' Re-entry guard: a change event raised while a recalculation is running returns True at
        ' once without doing any work.
        If Me.IsScreen2Dataの処理中 = True Then
            Return True
        End If

        Me.IsScreen2Dataの処理中 = True
        MyBase.InvokeScreen2Data()

        Dim サービス提供_開始時間 As String = ""
        Dim サービス提供_終了時間 As String = ""
        Dim サービス提供_単位数 As String = ""

        With CType(mData.スケジュールデータ, c月間スケジュール12_訪問入浴)

            Dim サービスコード As String = ""
            Dim サービス種類 As String = ""


            Dim 清拭 As String = "1.非該当"
            Dim 職員３人 As String = "1.非該当"

            With クライアントForm

                ' OK is disabled at the start of every recalculation.
                .btnOK.Enabled = False

                If .chk清拭.Checked = True Then
                    清拭 = "2.該当"
                End If

                If .chk職員３人.Checked = True Then
                    職員３人 = "2.該当"
                End If

                ' A start or end time is copied only when the text parses as a date. Otherwise the
                ' local value stays an empty string.
                If IsDate(.time開始時間.Text) = True Then
                    サービス提供_開始時間 = Me.画面_text開始時間.Text
                End If
                If IsDate(.time終了時間.Text) = True Then
                    サービス提供_終了時間 = Me.画面_text終了時間.Text
                End If

            End With
            ' The checkbox state is written back in the same "n.label" form that 初期表示処理 reads
            ' through its first character.
            .有無_清拭_部分浴 = 清拭
            .有無_3人職員 = 職員３人

            ' The service code is reset to an empty string before the schedule is rebuilt.
            .サービスコード = サービスコード


            Dim errMsg As String = ""

            If errMsg <> "" Then
                .ErrMsg = errMsg
                With クライアントForm
                    .lblMsg.Text = errMsg
                    .lbl単位数.Text = ""
                    .picタイトル.Refresh()
                End With
            Else
                ' mData's schedule is replaced by the object that the base class rebuilds. Later
                ' casts and property reads therefore see the recalculated instance.
                mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
            End If

        End With

        ' There is no Try/Finally. An exception above leaves the flag True, and every later change
        ' event then returns early.
        Me.IsScreen2Dataの処理中 = False

        Return True

    End Function

    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
        With クライアントForm
            With CType(mData.スケジュールデータ, c月間スケジュール12_訪問入浴)
                If mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(.サービス種類, False)) <> "" Then
                    If jjV2.PK_サービス事業者 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(.サービス種類, False)) Then
                    End If
                End If

            End With

            If IsScreen2Dataの処理中 = True Then

            Else
            End If
        End With
    End Sub

    ''' <summary>
    ''' This shared handler serves both checkboxes and does nothing while a recalculation is already
    ''' running.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.IsScreen2Dataの処理中 = True Then
            Exit Sub
        End If
        With クライアントForm
        End With
        InvokeScreen2Data()
    End Sub

    Private Sub AddHandler_Sub()
        ' Only the two checkboxes are wired here. Time and calendar changes arrive through the
        ' overridden base handlers below.
        AddHandler クライアントForm.chk清拭.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk職員３人.CheckedChanged, AddressOf クライアントForm_Value_Changed
    End Sub

    ''' <summary>
    ''' ISSUE_NO.505
    ''' 値が不正な場合は時間再設定する。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The base handler runs first so that its handling of the time text happens before the
        ' recalculation reads the time controls.
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If Me.IsScreen2Dataの処理中 = True Then
            Exit Sub
        End If

        InvokeScreen2Data()

    End Sub


    Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As DateTime, ByVal dayList() As Boolean)
        ' The base class handles the clicked date before the schedule is recalculated, unless a
        ' recalculation is already in progress.
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If Me.IsScreen2Dataの処理中 = True Then
            Exit Sub
        End If

        InvokeScreen2Data()

    End Sub

#End Region
End Class
