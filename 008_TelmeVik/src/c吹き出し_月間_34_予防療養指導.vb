''' <summary>
''' Connects the entry form for this service type to its monthly schedule record. The constructor
''' creates the form, makes it the current client form, wires control events and wraps the schedule
''' in a c吹き出し_データ_共通. 初期表示処理 copies the record into the controls, enables the group box that
''' matches 資格者区分, then clears mIsScreen2Dataの処理中 and syncs once. After that, each wired control
''' change, time edit or calendar click calls InvokeScreen2Data, which writes the controls into the
''' record and replaces the record with the schedule rebuilt by クライアントForm_スケジュール再作成と単位数計算. The flag
''' blocks syncing during setup and blocks re-entry during a sync.
''' </summary>
Public Class c吹き出し_月間_34_予防療養指導
    Inherits c吹き出し_画面_共通

    Public WithEvents クライアントForm As f吹き出し_34_予防療養指導
    Public mData As c吹き出し_データ_共通
    ''' <summary>
    ''' 提供票 day flags, indexed by day number 1 to 31. Element 0 is never written, and every flag
    ''' stays False when the constructor receives no list. The array is passed to 初期表示_共通.
    ''' </summary>
    Dim m提供票日付リスト() As Boolean
    Private mIsScreen2Dataの処理中 As Boolean = True '初期化処理中はTrue　処理が完了した時にFalse

    ''' <summary>
    ''' Order matters here: the service type goes to the 事業所 list first, and the form must exist
    ''' before AddHandler_Sub attaches handlers to its controls.
    ''' </summary>
    Public Sub New(ByRef iスケジュールデータ As c月間スケジュール34_予防療養指導, _
                   ByRef riyosyaInf As c請求_利用者情報, _
                   ByRef i提供票_日付リスト() As Boolean)
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = iスケジュールデータ.サービス種類.ToInt

        クライアントForm = New f吹き出し_34_予防療養指導
        ' Keeps the previously current form in Run.SaveクライアントForm before this one replaces it.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        AddHandler_Sub()
        mData = New c吹き出し_データ_共通(MyBase.CreateControlList, riyosyaInf, iスケジュールデータ)
        ' Sized 0 to 31 so that a day number can be used directly as the index.
        ReDim m提供票日付リスト(31)
        ' With a supplied list, the calendar is locked and days 1 to 31 are copied as they are;
        ' the list must reach index 31 or the copy throws. Without a list, all days stay False.
        If i提供票_日付リスト IsNot Nothing Then
            クライアントForm.dateカレンダー.Enabled = False
            For n As Integer = 1 To 31
                m提供票日付リスト(n) = i提供票_日付リスト(n)
            Next
        End If
    End Sub
#Region " 抽象メンバー実装 "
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
    ''' This screen supplies no start-day panel and returns Nothing; the end-day panel below does
    ''' the same.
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
    Public Overrides ReadOnly Property 画面_事業所提供地域 As System.Windows.Forms.Panel
        Get
            Return クライアントForm.Panel2
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_同一建物居住減算() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox5
        End Get
    End Property
    ''' <summary>
    ''' Passes through the weekday string of the schedule record. The cast throws if the record
    ''' belongs to another schedule type.
    ''' </summary>
    Public Overrides ReadOnly Property 週間データ用_曜日() As String
        Get
            Return CType(mData.スケジュールデータ, c月間スケジュール34_予防療養指導).週間データ用_曜日
        End Get
    End Property
    ''' <summary>
    ''' Builds a new schedule record for the given start and end times and 事業所 cache. It carries
    ''' over this record's 資格者区分, 指導費区分, 薬学的管理指導, がん患者, pharmacist and 准看護師 values, the 公費リスト of the
    ''' user info, and the base class's 加算_同一建物居住減算.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, _
                  ByVal サービス終了日時 As Date, _
                   ByVal jjV2 As cCashJigyosyo) As c請求_基本
        Dim mData2 As c月間スケジュール34_予防療養指導 = Nothing
        With CType(mData.スケジュールデータ, c月間スケジュール34_予防療養指導)
            mData2 = New c月間スケジュール34_予防療養指導(.サービス種類.ToInt, True, .更新キー, jjV2, mData.請求_利用者情報.公費リスト, サービス開始日時, サービス終了日時, .資格者区分, .指導費区分, .薬学的管理指導, .がん患者, .医療機関または薬局の薬剤師, .准看護師, 加算_同一建物居住減算)
        End With
        Return mData2
    End Function
    ''' <summary>
    ''' Base controls are initialized first. Weekly mode then runs InitControls_週間, any other mode
    ''' only shows the calendar, and 初期表示処理 runs last in both cases.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            InitContorols()
            If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                InitControls_週間()
            Else
                .dateカレンダー.Visible = True
            End If
            初期表示処理()
        End With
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
    ''' Always returns True regardless of isNew, so this screen adds no checks of its own.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Asserts that a cache was given, replaces errItems with an empty list and returns True; no
    ''' cache property is examined.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        fc._Assert(iキャッシュ_データ IsNot Nothing, "プロパティ確認：事業所情報がNothing")
        errItems = New List(Of String)
        Dim ret As Boolean = True
        Dim err_msg As String = ""
        With CType(mData.スケジュールデータ, c月間スケジュール34_予防療養指導)
            With iキャッシュ_データ
            End With
        End With
        Return ret
    End Function
#End Region

    Public Sub 初期表示処理()
        Dim mDat As c月間スケジュール34_予防療養指導
        With クライアントForm
            '1.データ引渡し -------------------------------------------------
            mDat = CType(mData.スケジュールデータ, c月間スケジュール34_予防療養指導)
            '資格者区分
            .cmb資格者区分.SelectedItem = mDat.資格者区分
            '資格者区分より
            '居宅療養管理指導費
            If mDat.資格者区分.ToInt = 1 Then
                .radio居宅療養管理指導費_Ⅰ.Checked = (mDat.資格者区分.ToInt = 1 AndAlso mDat.指導費区分.ToInt = 1)
                .radio居宅療養管理指導費_Ⅱ.Checked = (mDat.資格者区分.ToInt = 1 AndAlso mDat.指導費区分.ToInt = 2)

                '薬剤師の訪問
            ElseIf mDat.資格者区分.ToInt = 3 Then
                .radio薬剤師_在宅の利用者.Checked = (mDat.医療機関または薬局の薬剤師.ToInt = 1)
                .radio薬剤師_施設入所者.Checked = (mDat.医療機関または薬局の薬剤師.ToInt = 2)
                .chk薬学的管理指導加算.Checked = (mDat.薬学的管理指導.ToInt = 2)
                ' Only the first character is compared. A stored "2.該当" checks the box, while
                ' "1.非該当" or an empty string leaves it clear; these are the strings
                ' InvokeScreen2Data writes.
                .chk末期がん患者.Checked = ("2" = Mid(mDat.がん患者, 1, 1))

                '管理栄養士
            ElseIf mDat.資格者区分.ToInt = 4 Then
                '歯科衛生士
            ElseIf mDat.資格者区分.ToInt = 5 Then
                '看護職員
            ElseIf mDat.資格者区分.ToInt = 6 Then
                .CheckBox1.Checked = ("2" = Mid(mDat.准看護師, 1, 1))
            End If

            ' Group boxes are enabled for the stored 資格者区分 before the common display and the first
            ' sync run.
            setGrouBoxコントロール()
            If mData.スケジュールデータ.サービスコード = "" Then
            End If
            初期表示_共通(m提供票日付リスト)
            ' The flag is cleared only now, so the control writes above raised no sync. The
            ' explicit call then builds the record once from the finished screen.
            mIsScreen2Dataの処理中 = False
            InvokeScreen2Data()
        End With
        m事業所リスト.RefreshJigyosyoList()
    End Sub
    ''' <summary>
    ''' For 資格者区分 1, 3 and 6, exactly one of grp医師まはた歯科医師, grp薬剤師 and GroupBox2 is enabled; any
    ''' other value disables all three. This runs at display and after every sync, so the enabled
    ''' group follows the combo.
    ''' </summary>
    Private Sub setGrouBoxコントロール()
        Dim mDat As c月間スケジュール31_療養指導
        With クライアントForm
            mDat = CType(mData.スケジュールデータ, c月間スケジュール31_療養指導)
            '資格者区分より
            '居宅療養管理指導費
            If mDat.資格者区分.ToInt = 1 Then
                .grp医師まはた歯科医師.Enabled = True
                .grp薬剤師.Enabled = False
                .GroupBox2.Enabled = False
                '薬剤師の訪問
            ElseIf mDat.資格者区分.ToInt = 3 Then
                .grp医師まはた歯科医師.Enabled = False
                .grp薬剤師.Enabled = True
                .GroupBox2.Enabled = False

                '看護職員
            ElseIf mDat.資格者区分.ToInt = 6 Then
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
#Region " スケジュール登録ウィンドウが隠されるとき、クライアントフォーム(画面)の情報を元に[Data]情報を更新する。"
    ''' <summary>
    ''' Returns True at once while the flag is set, which stops syncs during setup and re-entry from
    ''' control events fired inside a sync. Otherwise it runs the base sync, reads the controls into
    ''' strings, writes them into the record and replaces the record with a rebuilt schedule. The
    ''' result is always True.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        If mIsScreen2Dataの処理中 Then
            Return True
        End If
        mIsScreen2Dataの処理中 = True

        MyBase.InvokeScreen2Data()

        '時間設定
        Dim s開始時間 As String = ""
        Dim s終了時間 As String = ""
        Dim mDat As c月間スケジュール34_予防療養指導

        'データ引渡し -------------------------------------------------
        mDat = CType(mData.スケジュールデータ, c月間スケジュール34_予防療養指導)

        ' Unselected choices give empty strings. The checkbox strings default to their "1." form,
        ' so 初期表示処理 reads them back as unchecked.
        Dim s資格者区分 As String = ""
        Dim s居宅療養管理指導費 As String = ""
        Dim s医療機関または薬局の薬剤師 As String = ""
        Dim s管理栄養士 As String = "1.なし"
        Dim s看護職員 As String = "1.非該当"
        Dim sがん患者 As String = "1.非該当"

        Dim sエラーメッセージ As String = ""

        Dim サービスコード As String = ""
        With クライアントForm
            ' OK is disabled at the start of every sync; nothing in this method enables it again.
            .btnOK.Enabled = False
            '資格者区分
            If .cmb資格者区分.SelectedItem IsNot Nothing Then
                s資格者区分 = CStr(.cmb資格者区分.SelectedItem)
            End If

            '資格者区分より
            '居宅療養管理指導費
            If .radio居宅療養管理指導費_Ⅰ.Checked Then
                ' The fee string is the option number plus the radio caption, for example "1."
                ' followed by radio I's text. With neither radio checked, it stays empty.
                s居宅療養管理指導費 = "1." & .radio居宅療養管理指導費_Ⅰ.Text
            End If
            If .radio居宅療養管理指導費_Ⅱ.Checked Then
                s居宅療養管理指導費 = "2." & .radio居宅療養管理指導費_Ⅱ.Text
            End If

            '薬剤師の訪問
            If .radio薬剤師_在宅の利用者.Checked Then
                ' Unlike the fee string, the pharmacist strings are fixed literals and are not
                ' taken from the radio captions.
                s医療機関または薬局の薬剤師 = "1.医療機関"
            End If
            If .radio薬剤師_施設入所者.Checked Then
                s医療機関または薬局の薬剤師 = "2.薬局"
            End If

            If .chk薬学的管理指導加算.Checked Then
                s管理栄養士 = "2.あり"
            End If

            If .chk末期がん患者.Checked Then
                sがん患者 = "2.該当"
            End If
            If .CheckBox1.Checked = True Then
                s看護職員 = "2.該当"
            End If
            If IsDate(.time開始時間.Text) Then
                s開始時間 = 画面_text開始時間.Text
            End If
            If IsDate(.time終了時間.Text) Then
                s終了時間 = 画面_text終了時間.Text
            End If
        End With

        ' All six fields are overwritten on every sync, including those whose group box is
        ' disabled, so a disabled control's state still reaches the record.
        With mDat
            .資格者区分 = s資格者区分
            .指導費区分 = s居宅療養管理指導費
            .医療機関または薬局の薬剤師 = s医療機関または薬局の薬剤師
            .薬学的管理指導 = s管理栄養士
            .がん患者 = sがん患者
            .准看護師 = s看護職員

            ' Re-applies group enabling using the 資格者区分 just written.
            setGrouBoxコントロール()
            ' The service code is reset to an empty string before the schedule is rebuilt.
            .サービスコード = サービスコード

            'クライアントから[mDat]へのデータ入れ込み処理の中でエラーが発生した時の処理
            sエラーメッセージ = ""
            If sエラーメッセージ <> "" Then
                'エラー情報はデータクラスにコピー
                .ErrMsg = sエラーメッセージ
                With クライアントForm
                    .lblMsg.Text = sエラーメッセージ
                    .lbl単位数.Text = ""
                    .picタイトル.Refresh()
                End With
            Else
                '一回スケジュールデータ再作成
                mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
            End If
        End With

        ' The flag is cleared only after the record has been replaced, so any control event raised
        ' up to this point is ignored.
        mIsScreen2Dataの処理中 = False
        Return True
    End Function
#End Region

    ''' <summary>
    ''' Outside initialization and syncs, any wired control change triggers a full sync; otherwise
    ''' the event is dropped.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIsScreen2Dataの処理中 Then Exit Sub

        With クライアントForm
        End With
        InvokeScreen2Data()
    End Sub
    ''' <summary>
    ''' All eight controls share one handler. A control added to the form must be wired here, or its
    ''' changes are not synced when they happen.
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
    ''' The base handler runs even during initialization; only the sync is skipped while the flag is
    ''' set.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(sender As Object, e As EventArgs)
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If mIsScreen2Dataの処理中 Then Exit Sub
        InvokeScreen2Data()
    End Sub
    ''' <summary>
    ''' Calendar clicks follow the same pattern: base handling always runs, and the sync runs only
    ''' outside initialization.
    ''' </summary>
    Public Overrides Sub クライアントForm_Clickカレンダー日付(sender As MyCalendar, clickDate As Date, dayList() As Boolean)
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If mIsScreen2Dataの処理中 Then Exit Sub
        InvokeScreen2Data()
    End Sub


End Class
