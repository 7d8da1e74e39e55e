''' <summary>
''' Drives the balloon dialog for home medical-management guidance schedules (type 31), in weekly or
''' monthly mode. The constructor creates the form, makes it Run.クライアントForm, wires eight selection
''' controls to one handler and copies the provided-date list. クライアントForm_Myプログラム開始 prepares the
''' controls and calls 初期表示処理, which sets the qualification combo and that qualification's options
''' and enables the matching group box. 初期表示処理 then clears mIsScreen2Dataの処理中 and runs
''' InvokeScreen2Data once. After that, each control, time or calendar change reads every option
''' back into the schedule, re-enables the group boxes and replaces the schedule with a recalculated
''' one.
''' </summary>
Public Class c吹き出し_月間_31_療養指導 : Inherits c吹き出し_画面_共通

    ''' <summary>
    ''' Created in the constructor; every 画面_ property returns its controls, so it must exist first.
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_31_療養指導

    ''' <summary>
    ''' InvokeScreen2Data replaces mData.スケジュールデータ with each recalculated schedule.
    ''' </summary>
    Public mData As c吹き出し_データ_共通


    ''' <summary>
    ''' Sized 0 to 31; with a supplied list, days 1 to 31 are copied as given, otherwise every entry
    ''' stays False.
    ''' </summary>
    Private m提供票日付リスト() As Boolean
    ''' <summary>
    ''' True until 初期表示処理 ends and while InvokeScreen2Data runs; while set, the handlers and
    ''' InvokeScreen2Data return at once, so filling controls neither recalculates nor recurses.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True      '********* 参照時の誤動作対策

    Sub New(ByRef iスケジュールデータ As c月間スケジュール31_療養指導,
                               ByRef riyosyaInf As c請求_利用者情報, ByRef i提供票_日付リスト() As Boolean)
        MyBase.New()

        ' Filters the office list by this schedule's service type.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = ToInt(iスケジュールデータ.サービス種類, False)

        クライアントForm = New f吹き出し_31_療養指導

        ' Keeps the previously active client form in Run.SaveクライアントForm before making this form
        ' current.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        ' Handlers are attached before mData exists; they stay inert until the flag is cleared.
        AddHandler_Sub()

        mData = New c吹き出し_データ_共通(CreateControlList(), riyosyaInf, iスケジュールデータ, Nothing)

        '   提供票日付リスト
        ReDim m提供票日付リスト(31)
        ' A supplied list disables the calendar and copies all of days 1 to 31; index 0 stays
        ' False.
        If i提供票_日付リスト Is Nothing Then
        Else
            With クライアントForm
                .dateカレンダー.Enabled = False
                For i As Integer = 1 To 31
                    m提供票日付リスト(i) = i提供票_日付リスト(i)
                Next
            End With

        End If

    End Sub

#Region "サービス別abstractプロパティー"
    ''' <summary>
    ''' Each 画面_ property hands the shared base class the matching control of this form.
    ''' </summary>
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

    ''' <summary>
    ''' This service has start and end times but no period start and end panels, so those two
    ''' properties return Nothing.
    ''' </summary>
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

    ''' <summary>
    ''' Panel2 and CheckBox5 serve the base class as the service-area panel and the same-building
    ''' reduction box.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_事業所提供地域() As System.Windows.Forms.Panel
        Get
            Return クライアントForm.Panel2
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_同一建物居住減算() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox5
        End Get
    End Property

#End Region
    ''' <summary>
    ''' Weekday text comes from the stored schedule.
    ''' </summary>
    Public Overrides ReadOnly Property 週間データ用_曜日() As String
        Get
            Return CType(mData.スケジュールデータ, c月間スケジュール31_療養指導).週間データ用_曜日
        End Get
    End Property
    ''' <summary>
    ''' Builds a new schedule for the period from the stored options plus 加算_同一建物居住減算.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(
                                  ByVal サービス開始日時 As Date,
                                  ByVal サービス終了日時 As Date,
                                  ByVal jjV2 As cCashJigyosyo) As c請求_基本
        Dim W療養指導 As c月間スケジュール31_療養指導
        W療養指導 = Nothing

        With CType(mData.スケジュールデータ, c月間スケジュール31_療養指導)

            W療養指導 = New c月間スケジュール31_療養指導(ToInt(.サービス種類, False), True,
                                               .更新キー, jjV2, mData.請求_利用者情報.公費リスト, サービス開始日時, サービス終了日時,
                                               .資格者区分, .指導費区分, .薬学的管理指導, .がん患者, .医療機関または薬局の薬剤師, .准看護師,
                                               加算_同一建物居住減算)
            Return W療養指導
        End With
    End Function
    ''' <summary>
    ''' Weekly mode runs InitControls_週間 and leaves the calendar's visibility as it is; monthly mode
    ''' shows the calendar.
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

    ''' <summary>
    ''' Accepts the data in every case.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean

        Return True
    End Function
    ''' <summary>
    ''' Asserts that the office cache is present, resets errItems to an empty list and returns True.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo,
                                               ByRef errItems As System.Collections.Generic.List(Of String)) As Boolean
        _Assert(iキャッシュ_データ IsNot Nothing, "プロパティ確認：事業所情報がNothing")

        errItems = New List(Of String)
        Dim allOK As Boolean = True

        Dim itemName1 As String
        itemName1 = ""
        With CType(mData.スケジュールデータ, c月間スケジュール31_療養指導)
        End With
        With iキャッシュ_データ
        End With

        Return allOK
    End Function
    Public Sub 初期表示処理()
        Dim spsV療養指導 As c月間スケジュール31_療養指導
        With クライアントForm

            spsV療養指導 = CType(mData.スケジュールデータ, c月間スケジュール31_療養指導)

            ' The stored qualification string is used as the combo item to select.
            .cmb資格者区分.SelectedItem = spsV療養指導.資格者区分
            ' The number ToInt gives for the qualification decides which options are loaded: 1
            ' loads the guidance-fee radios, 3 the pharmacist options, 6 the 准看護師 checkbox, and 4
            ' or 5 load nothing. For example, qualification 1 with fee class 2 checks only radio
            ' Ⅱ.
            If 1 = ToInt(spsV療養指導.資格者区分, False) Then
                .radio居宅療養管理指導費_Ⅰ.Checked = ((1 = ToInt(spsV療養指導.資格者区分, False)) AndAlso (1 = ToInt(spsV療養指導.指導費区分, False)))
                .radio居宅療養管理指導費_Ⅱ.Checked = ((1 = ToInt(spsV療養指導.資格者区分, False)) AndAlso (2 = ToInt(spsV療養指導.指導費区分, False)))
            ElseIf 3 = ToInt(spsV療養指導.資格者区分, False) Then
                .radio薬剤師_在宅の利用者.Checked = (1 = ToInt(spsV療養指導.医療機関または薬局の薬剤師, False))
                .radio薬剤師_施設入所者.Checked = (2 = ToInt(spsV療養指導.医療機関または薬局の薬剤師, False))
                .chk薬学的管理指導加算.Checked = (2 = ToInt(spsV療養指導.薬学的管理指導, False))
                .chk末期がん患者.Checked = ("2" = Mid(spsV療養指導.がん患者, 1, 1))
            ElseIf 4 = ToInt(spsV療養指導.資格者区分, False) Then
            ElseIf 5 = ToInt(spsV療養指導.資格者区分, False) Then
            ElseIf 6 = ToInt(spsV療養指導.資格者区分, False) Then
                .CheckBox1.Checked = ("2" = Mid(spsV療養指導.准看護師, 1, 1))
            End If

            ' Group boxes are enabled for the stored qualification before the shared display step.
            Call setGrouBoxコントロール()
            If "" = mData.スケジュールデータ.サービスコード Then
            Else

            End If

            Call 初期表示_共通(m提供票日付リスト)

        End With
        ' Clearing the flag lets the single InvokeScreen2Data call run and activates the change
        ' handlers.
        mIsScreen2Dataの処理中 = False
        InvokeScreen2Data()

        m事業所リスト.RefreshJigyosyoList()

    End Sub

    ''' <summary>
    ''' Enables at most one group: the doctors' group for 1, the pharmacist group for 3 and
    ''' GroupBox2 for 6; any other value disables all three.
    ''' </summary>
    Private Sub setGrouBoxコントロール()
        Dim sps療養指導 As c月間スケジュール31_療養指導
        With クライアントForm
            sps療養指導 = CType(mData.スケジュールデータ, c月間スケジュール31_療養指導)
            If 1 = ToInt(sps療養指導.資格者区分, False) Then
                .grp医師まはた歯科医師.Enabled = True
                .grp薬剤師.Enabled = False
                .GroupBox2.Enabled = False
            ElseIf 3 = ToInt(sps療養指導.資格者区分, False) Then
                .grp医師まはた歯科医師.Enabled = False
                .grp薬剤師.Enabled = True
                .GroupBox2.Enabled = False
            ElseIf 6 = ToInt(sps療養指導.資格者区分, False) Then
                .grp医師まはた歯科医師.Enabled = False
                .grp薬剤師.Enabled = False
                .GroupBox2.Enabled = True
            Else
                .grp医師まはた歯科医師.Enabled = False
                .grp薬剤師.Enabled = False
                .GroupBox2.Enabled = False
            End If
        End With

    End Sub
    ''' <summary>
    ''' Returns True at once when already running or during initial display.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        If mIsScreen2Dataの処理中 Then
            Return True
        End If
        mIsScreen2Dataの処理中 = True

        MyBase.InvokeScreen2Data()

        Dim str事業所コード As String = ""
        Dim wKey As String
        Dim wtime開始時間 As String = ""
        Dim wtime終了時間 As String = ""

        Dim w資格者区分 As String
        Dim w指導費区分 As String
        Dim w施設入所者 As String
        Dim w薬学的管理指導 As String
        Dim wがん患者 As String
        Dim w准看護師_commend As String
        Dim wコード As String

        With CType(mData.スケジュールデータ, c月間スケジュール31_療養指導)
            ' Qualification, fee class and pharmacist type default to empty when nothing is
            ' selected; the three add-on flags start at their 1. values.
            w資格者区分 = ""
            w指導費区分 = ""
            w施設入所者 = ""

            w薬学的管理指導 = "1.なし"
            wがん患者 = "1.非該当"
            w准看護師_commend = "1.非該当"
            wコード = ""

            With クライアントForm
                .btnOK.Enabled = False
                If .cmb資格者区分.SelectedItem Is Nothing Then
                Else
                    ' The selected combo item is stored as its text.
                    w資格者区分 = CType(.cmb資格者区分.SelectedItem, String)
                End If
                ' Fee class becomes 1. or 2. followed by the checked radio's caption; with neither
                ' checked it stays empty.
                If .radio居宅療養管理指導費_Ⅰ.Checked Then
                    w指導費区分 = "1." & .radio居宅療養管理指導費_Ⅰ.Text
                End If
                If .radio居宅療養管理指導費_Ⅱ.Checked Then
                    w指導費区分 = "2." & .radio居宅療養管理指導費_Ⅱ.Text
                End If

                ' 在宅の利用者 stores 1.医療機関 and 施設入所者 stores 2.薬局.
                If .radio薬剤師_在宅の利用者.Checked Then
                    w施設入所者 = "1.医療機関"
                End If
                If .radio薬剤師_施設入所者.Checked Then
                    w施設入所者 = "2.薬局"
                End If
                If .chk薬学的管理指導加算.Checked Then
                    w薬学的管理指導 = "2.あり"
                End If

                If .chk末期がん患者.Checked Then
                    wがん患者 = "2.該当"
                End If
                If .CheckBox1.Checked Then
                    w准看護師_commend = "2.該当"
                End If

                ' Times are taken only when the text parses as a date or time.
                If IsDate(.time開始時間.Text) Then
                    wtime開始時間 = 画面_text開始時間.Text
                End If
                If IsDate(.time終了時間.Text) Then
                    wtime終了時間 = 画面_text終了時間.Text
                End If

            End With
            ' Every option is written back, including those in disabled groups, so a value chosen
            ' under one qualification stays in the data after switching to another.
            .資格者区分 = w資格者区分
            .指導費区分 = w指導費区分
            .医療機関または薬局の薬剤師 = w施設入所者
            .薬学的管理指導 = w薬学的管理指導
            .がん患者 = wがん患者
            .准看護師 = w准看護師_commend
            ' Evaluated again here so a new combo choice enables its group box at once.
            Call setGrouBoxコントロール()

            .サービスコード = wコード


            Dim wErrMsg As String
            wErrMsg = ""

            ' The schedule is rebuilt and its units recalculated, and the result replaces
            ' mData.スケジュールデータ; the other branch shows the message and blanks the units label
            ' instead.
            If wErrMsg = "" Then
                mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
            Else
                .ErrMsg = wErrMsg
                With クライアントForm
                    .lblMsg.Text = wErrMsg
                    .lbl単位数.Text = ""
                    .picタイトル.Refresh()
                End With
            End If
        End With
        ' Releases the flag so later changes recalculate again.
        mIsScreen2Dataの処理中 = False
        Return True
    End Function

    ''' <summary>
    ''' Any change in a wired control recalculates once initial display is over.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIsScreen2Dataの処理中 Then     '*****
            Exit Sub
        End If          '*****
        With クライアントForm

        End With

        InvokeScreen2Data()
    End Sub

    ''' <summary>
    ''' Eight controls share one handler; the time fields and calendar go through the overrides
    ''' below.
    ''' </summary>
    Private Sub AddHandler_Sub()
        With クライアントForm
            AddHandler .cmb資格者区分.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .radio居宅療養管理指導費_Ⅰ.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .radio居宅療養管理指導費_Ⅱ.CheckedChanged, AddressOf クライアントForm_Value_Changed

            AddHandler .radio薬剤師_在宅の利用者.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .radio薬剤師_施設入所者.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk薬学的管理指導加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk末期がん患者.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .CheckBox1.CheckedChanged, AddressOf クライアントForm_Value_Changed

        End With

    End Sub
    ''' <summary>
    ''' After the base handling, recalculates unless initial display is still running.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(sender As Object, e As EventArgs)
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)

        If mIsScreen2Dataの処理中 Then Exit Sub

        InvokeScreen2Data()
    End Sub
    ''' <summary>
    ''' After the base handling of the clicked date, recalculates unless initial display is still
    ''' running.
    ''' </summary>
    Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If mIsScreen2Dataの処理中 Then Exit Sub
        InvokeScreen2Data()
    End Sub
End Class
