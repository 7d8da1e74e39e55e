''' <summary>
''' Drives the balloon dialog for one monthly or weekly preventive home-visit rehabilitation
''' schedule entry, binding an F吹き出し_64_予防訪問リハ form to the shared balloon logic of the base class.
''' The constructor creates the form, registers it as Run's current client form, wires change
''' handlers and wraps the schedule in a C吹き出し_データ_共通. Startup runs control setup and then 初期表示処理,
''' which loads the short-term intensive flag, discharge date and link-addition default from the
''' schedule. Any edit then flows through InvokeScreen2Data, which writes the form values back into
''' the schedule and rebuilds it with recalculated units. The flag mIsScreen2Dataの処理中 is shared by
''' every handler and stops events raised during loading or rebuilding from starting another pass.
''' </summary>
Public Class c吹き出し_月間_64_予防訪問リハ
    Inherits C吹き出し_画面_共通

    Public WithEvents クライアントForm As F吹き出し_64_予防訪問リハ
    Public mData As C吹き出し_データ_共通
    Private m提供票日付リスト() As Boolean

    Public Sub New(ByRef iスケジュールデータ As C月間スケジュール64_予防訪問リハ, _
                       ByRef riyosyaInf As C請求_利用者情報, _
                       ByRef i提供票_日付リスト() As Boolean, _
                       ByVal i中山間地域利用者リスト As List(Of String), _
                       ByVal iスケジュール内全事業所リスト As List(Of String), _
                       Optional ByVal i月間スケジュール_リスト As List(Of C月間DB_データ) = Nothing, _
                       Optional ByVal i週間スケジュール_リスト As List(Of C週間DB_データ) = Nothing)

        ' The balloon kind used by the office list comes from the schedule's service type
        ' converted to an integer.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)
        クライアントForm = New F吹き出し_64_予防訪問リハ
        ' The previously active client form is kept in SaveクライアントForm before this form takes its
        ' place in Run.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm

        ' Handlers are attached before the control list is built, but the guard flag starts True,
        ' so nothing recalculates until 初期表示処理 clears it.
        Me.AddHandler_Sub()
        Dim vコントロールリスト = MyBase.CreateControlList()
        mData = New C吹き出し_データ_共通(vコントロールリスト, riyosyaInf, iスケジュールデータ, Nothing)

        If i月間スケジュール_リスト IsNot Nothing Then mData._月間スケジュール_リスト = i月間スケジュール_リスト
        If i週間スケジュール_リスト IsNot Nothing Then mData._週間スケジュール_リスト = i週間スケジュール_リスト
        チェック用中山間地域利用者リスト = i中山間地域利用者リスト
        チェック用スケジュール内全事業所リスト = iスケジュール内全事業所リスト
        ' Size 31 gives indices 0 to 31; only 1 to 31 are used, one per day of the month, and
        ' index 0 stays False.
        ReDim m提供票日付リスト(31)

        ' When a provision-sheet day list is passed, the days are fixed by it, so the calendar is
        ' disabled. The incoming array must have at least 32 elements, because day 31 is read.
        If i提供票_日付リスト IsNot Nothing Then
            クライアントForm.dateカレンダー.Enabled = False

            Dim i As Integer
            For i = 1 To 31
                m提供票日付リスト(i) = i提供票_日付リスト(i)
            Next
        End If
    End Sub
    Public Overrides ReadOnly Property 画面_base背景() As PictureBox
        Get
            Return クライアントForm.base背景
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_picタイトル() As PictureBox
        Get
            Return クライアントForm.picタイトル
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lblサービス種類タイトル() As Label
        Get
            Return Me.クライアントForm.lblサービス種類タイトル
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
    ''' This service has no start-date or end-date panels, so both properties return Nothing.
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
    Public Overrides ReadOnly Property 画面_削除_ボタン() As Button
        Get
            Return クライアントForm.btn削除
        End Get
    End Property

#Region " ツールチップ "
    Public Overrides ReadOnly Property 画面_ツールチップ() As ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property
#End Region

    ''' <summary>
    ''' The numbered checkboxes and panel on the form are exposed to the base class under their
    ''' addition and area names.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_サービス提供強化加算() As CheckBox
        Get
            Return クライアントForm.CheckBox3
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_事業所提供地域() As Panel
        Get
            Return クライアントForm.Panel2
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_中山間地域利用者() As CheckBox
        Get
            Return クライアントForm.CheckBox4
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_同一建物居住減算() As CheckBox
        Get
            Return クライアントForm.CheckBox5
        End Get
    End Property
    Public Overrides ReadOnly Property 週間データ用_曜日() As String
        Get
            Return CType(mData.スケジュールデータ, C月間スケジュール64_予防訪問リハ).週間データ用_曜日
        End Get
    End Property
    ''' <summary>
    ''' Builds a fresh schedule for the given start and end times by copying the current schedule's
    ''' type, key, intensive-rehab value, discharge date and addition flags. It takes the
    ''' public-expense list from the user info and the same-building reduction from the base class.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, _
                                                                ByVal jjV2 As cCashJigyosyo) As C請求_基本
        Dim rc As C月間スケジュール64_予防訪問リハ = Nothing
        Dim mySche As C月間スケジュール64_予防訪問リハ = mData.スケジュールデータ

        rc = New C月間スケジュール64_予防訪問リハ(fc.ToInt(mySche.サービス種類, False), True, mySche.更新キー, jjV2, _
                                   mData.請求_利用者情報.公費リスト, サービス開始日時, サービス終了日時, _
                                   mySche.短期集中リハビリ, _
                                   mySche.退院日, mySche.対象_XX_サービス提供体制強化, _
                                   mySche.Is中山間地域_利用者加算, mySche.有無_Is訪問介護連携加算, 加算_同一建物居住減算)
        Return rc
    End Function
    ''' <summary>
    ''' The order matters: controls are set up first, weekly mode then gets its own setup instead of
    ''' the calendar, and initial display runs last so it can load values into controls that already
    ''' exist.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            Call InitContorols()
            If Me.データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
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
    ''' No extra validation is done here; True is returned whether or not the entry is new.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

#Region " プロパティ確認処理 "
    ''' <summary>
    ''' errItems is always replaced by a new empty list, so a caller's list is never added to.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As System.Collections.Generic.List(Of String)) As Boolean
        fc._Assert(iキャッシュ_データ IsNot Nothing, "プロパティ確認：事業所情報がNothing")

        errItems = New List(Of String)

        Dim isok_サービス種類 As Boolean = True
        Dim msg_サービス種類 = ""
        Dim mySche As C月間スケジュール64_予防訪問リハ = mData.スケジュールデータ

        With iキャッシュ_データ
        End With

        Return isok_サービス種類
    End Function
#End Region
    Public Sub 初期表示処理()

        With クライアントForm

            Dim myScheduleData As C月間スケジュール64_予防訪問リハ = mData.スケジュールデータ
            ' 短期集中サービス
            .radio短期集中加算_なし.Checked = True
            ' Setting なし first and then 3月以内 relies on radio exclusivity: e.g. a stored value of
            ' "2.3月以内" starts with "2", so 3月以内 wins; any other value leaves なし checked.
            .radio短期集中加算_3月以内.Checked = ("2" = Mid(myScheduleData.短期集中リハビリ, 1, 1))
            If mAdo.isNullDate(myScheduleData.退院日) = False Then .date退院日._My日付 = myScheduleData.退院日
            ' The link-addition default is derived only when the schedule already names an office.
            If "" <> myScheduleData.FK_事業所 Then Call s_set訪問介護連携加算_デフォルト値()

            If (mData.スケジュールデータ.サービスコード = "") Then

            End If

            初期表示_共通(m提供票日付リスト)
            ' Clearing the guard here is what enables every change handler; the explicit call that
            ' follows performs the first rebuild.
            mIsScreen2Dataの処理中 = False
            Me.InvokeScreen2Data()
        End With
        m事業所リスト.RefreshJigyosyoList()
    End Sub
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
        ' Does nothing while values are being loaded or the schedule is being rebuilt. Otherwise
        ' the default is applied only while CheckBox1 is unchecked, so a box the user has ticked
        ' is not overwritten.
        If mIsScreen2Dataの処理中 Then Return


        If クライアントForm.CheckBox1.Checked = False Then
            Call s_set訪問介護連携加算_デフォルト値()
        End If

    End Sub

    ''' <summary>
    ''' Starts True so that events fired during construction and initial display do not trigger a
    ''' rebuild.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True

    Public Overrides Function InvokeScreen2Data() As Boolean
        ' Re-entry guard: rebuilding changes controls, whose events call back here and return at
        ' once.
        If mIsScreen2Dataの処理中 Then Return True

        mIsScreen2Dataの処理中 = True

        MyBase.InvokeScreen2Data()

        Dim isOK As Boolean


        Dim stime As String = ""
        Dim etime As String = ""
        isOK = False
        Dim msg_Error As String
        With CType(mData.スケジュールデータ, C月間スケジュール64_予防訪問リハ)
            Dim 短期入所集中加算 As String = "1.なし"
            Dim 退院日 As Date = Nothing
            Dim 事業所番号 As String = ""
            With クライアントForm
                ' OK is disabled before the rebuild, and this method does not enable it again.
                .btnOK.Enabled = False

                ' The stored text is a code followed by a label: "1.なし" or "2.3月以内". Only its
                ' first character is read back at initial display.
                If (.radio短期集中加算_3月以内.Checked = True) Then 短期入所集中加算 = "2.3月以内"
                退院日 = .date退院日._My日付

                If IsDate(.time開始時間.Text) Then stime = 画面_text開始時間.Text
                If IsDate(.time終了時間.Text) Then etime = 画面_text終了時間.Text


                isOK = .CheckBox1.Checked
            End With
            .短期集中リハビリ = 短期入所集中加算
            .退院日 = 退院日

            .有無_Is訪問介護連携加算 = isOK
            .サービスコード = 事業所番号

            msg_Error = ""
            If (msg_Error <> "") Then
                .ErrMsg = msg_Error
                With クライアントForm
                    .lblMsg.Text = msg_Error
                    .lbl単位数.Text = ""
                    .picタイトル.Refresh()
                End With
            Else
                '' スケジュール再作成と単位数計算
                mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
            End If
        End With
        mIsScreen2Dataの処理中 = False
        Return True
    End Function

    ''' <summary>
    ''' Shared handler for the two intensive-rehab radios, the discharge date and CheckBox1.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If mIsScreen2Dataの処理中 Then Exit Sub

        Call InvokeScreen2Data()
    End Sub
    Private Sub AddHandler_Sub()
        With クライアントForm

            AddHandler .radio短期集中加算_なし.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .radio短期集中加算_3月以内.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .date退院日._MyTextChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .CheckBox1.CheckedChanged, AddressOf クライアントForm_Value_Changed

        End With
    End Sub
    ''' <summary>
    ''' The base class handles the time change first, and the schedule is rebuilt only when no load
    ''' or rebuild is in progress.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If mIsScreen2Dataの処理中 Then Exit Sub
        Call InvokeScreen2Data()
    End Sub
    Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If mIsScreen2Dataの処理中 Then Exit Sub

        Call InvokeScreen2Data()
    End Sub
    ''' <summary>
    ''' Derives the link-addition default for CheckBox1 from the weekly schedule list in weekly mode
    ''' and from the monthly list otherwise, keyed by the schedule's office.
    ''' </summary>
    Private Sub s_set訪問介護連携加算_デフォルト値()
        Dim myScheduleData As C月間スケジュール64_予防訪問リハ = mData.スケジュールデータ
        With クライアントForm
            If Me.データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                mData.s_Set月単位加算のデフォルト値_週間スケジュールリストから(myScheduleData.FK_事業所, C吹き出し_データ_共通.en加算_定義名.種類64_訪問介護連携加算, .CheckBox1, Nothing)
            Else
                mData.s_Set月単位加算のデフォルト値_月間スケジュールリストから(myScheduleData.FK_事業所, C吹き出し_データ_共通.en加算_定義名.種類64_訪問介護連携加算, .CheckBox1, Nothing)
            End If

        End With
    End Sub


End Class
