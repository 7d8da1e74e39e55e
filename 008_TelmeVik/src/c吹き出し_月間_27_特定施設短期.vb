''' <summary>
''' Drives the balloon dialog for short-term stays in specified facilities. It serves service type
''' 27 directly and, through the subclass at the end, the community-based type 28, and it branches
''' on mData.スケジュールデータ.intサービス種類. The constructor builds the form, registers it as Run.クライアントForm,
''' wires the night-nursing checkbox and copies the care-level and provided-date lists.
''' クライアントForm_Myプログラム開始 then calls 初期表示処理, which loads the stored values into the controls.
''' mIsScreen2Dataの処理中 starts True, so every change handler stays inert while the controls are
''' filled; 初期表示処理 then clears it and calls InvokeScreen2Data once. From then on each checkbox, time
''' or calendar change runs InvokeScreen2Data, which writes the controls back and replaces the
''' schedule with a rebuilt, recalculated one.
''' </summary>
Public Class c吹き出し_月間_27_特定施設短期 : Inherits c吹き出し_画面_共通
    ''' <summary>
    ''' Created in NewProc; every 画面_ property reads its controls from here, so it must exist before
    ''' any of them is used.
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_27_短期特定

    ''' <summary>
    ''' Holds the schedule being edited; InvokeScreen2Data replaces mData.スケジュールデータ with each
    ''' recalculated schedule.
    ''' </summary>
    Public mData As c吹き出し_データ_共通

    ''' <summary>
    ''' Care level per day, filled for indices 1 to 31 from the insurance card; index 0 is never
    ''' filled. Createサービス種類別スケジュール reads it for the start and end dates.
    ''' </summary>
    Private m要介護度リスト(31) As String
    ''' <summary>
    ''' Days handed to 初期表示_共通; sized 0 to 31 in NewProc. When a list is supplied, only its first
    ''' and last marked days are copied as True.
    ''' </summary>
    Private m提供票日付リスト() As Boolean

    ''' <summary>
    ''' True from construction until 初期表示処理 finishes, and again while InvokeScreen2Data runs; while
    ''' set, the change handlers and InvokeScreen2Data return at once, so filling controls cannot
    ''' trigger a recalculation or recurse.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True      '********* 参照時の誤動作対策

    ''' <summary>
    ''' Overload for the community-based type; both constructors share NewProc.
    ''' </summary>
    Sub New(ByRef iスケジュールデータ As c月間スケジュール28_地域密着特定施設短期,
                                             ByRef riyosyaInf As c請求_利用者情報, ByRef i提供票_日付リスト() As Boolean)
        MyBase.New()
        NewProc(iスケジュールデータ, riyosyaInf, i提供票_日付リスト)
    End Sub
    Sub New(ByRef iスケジュールデータ As c月間スケジュール27_特定施設短期,
                                            ByRef riyosyaInf As c請求_利用者情報, ByRef i提供票_日付リスト() As Boolean)
        MyBase.New()
        NewProc(iスケジュールデータ, riyosyaInf, i提供票_日付リスト)
    End Sub
    Public Sub NewProc(ByRef iスケジュールデータ As c請求_基本,
                            ByRef riyosyaInf As c請求_利用者情報, ByRef i提供票_日付リスト() As Boolean)

        ' Filters the office list by this schedule's service type.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = ToInt(iスケジュールデータ.サービス種類, False)

        クライアントForm = New f吹き出し_27_短期特定

        ' Keeps the previously active client form in Run.SaveクライアントForm before making this
        ' dialog's form current.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        ' Handlers are attached before mData exists, but they do nothing until 初期表示処理 clears the
        ' flag.
        AddHandler_Sub()
        mData = New c吹き出し_データ_共通(CreateControlList(), riyosyaInf, iスケジュールデータ, Nothing)
        ' Only type 27 keeps the form's title as designed; any other type, such as 28, gets 地域密着型
        ' prefixed to it.
        If 27 = mData.スケジュールデータ.intサービス種類 Then
        Else
            クライアントForm.lblサービス種類タイトル.Text = "地域密着型" & クライアントForm.lblサービス種類タイトル.Text

        End If


        '   提供票日付リスト
        ReDim m提供票日付リスト(31)
        ' With no list, every entry stays False and the calendar's Enabled setting is left as it
        ' is.
        If i提供票_日付リスト Is Nothing Then
        Else
            With クライアントForm
                .dateカレンダー.Enabled = True

                ' Copies from day 1 forward, up to and including the first marked day. Example:
                ' with marks on days 5 and 10, this loop copies days 1–5 and the backward loop
                ' copies days 31–10, so days 6–9 stay False and only 5 and 10 show as True. With
                ' no mark at all, both loops copy all 31 False values.
                For i As Integer = 1 To 31
                    m提供票日付リスト(i) = i提供票_日付リスト(i)
                    If i提供票_日付リスト(i) Then
                        Exit For
                    End If
                Next
                ' Copies from day 31 backward, up to and including the last marked day.
                For i As Integer = 31 To 1 Step -1
                    m提供票日付リスト(i) = i提供票_日付リスト(i)
                    If i提供票_日付リスト(i) Then
                        Exit For
                    End If
                Next
            End With
        End If

        ' Reads the insurance card's 要介護リスト at indices 1 to 31.
        For i As Integer = 1 To 31
            m要介護度リスト(i) = riyosyaInf.保険証情報.要介護リスト(i)
        Next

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
    ''' This service has no start or end time entry, so both time properties return Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_text開始時間() As MyTime
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_text終了時間() As MyTime
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl時間間隔() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lblDuration
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl開始日() As My3Dパネル
        Get
            Return クライアントForm.lbl期間_開始日
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl終了日() As My3Dパネル
        Get
            Return クライアントForm.lbl期間_終了日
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
    ''' <summary>
    ''' 定員超過 is bound to RadioButton1, which 初期表示処理 hides.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_減算指定_定員超過() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_30日超スケジュール() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.chk30日超過スケジュール
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_なし() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton11
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅰ() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton10
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅱ() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton9
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅲ() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton8
        End Get
    End Property
#End Region
    ''' <summary>
    ''' No weekday text is kept for this service.
    ''' </summary>
    Public Overrides ReadOnly Property 週間データ用_曜日() As String
        Get
            Return Nothing
        End Get
    End Property
    ''' <summary>
    ''' Builds a new schedule for the given period from the settings stored in mData.スケジュールデータ,
    ''' using the class that matches the current service type; both branches follow the same steps.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date,
                                                                      ByVal jjV2 As cCashJigyosyo) As c請求_基本
        Dim W短期 As c月間スケジュール27_特定施設短期
        Dim wRork要介後度 As String
        If 27 = mData.スケジュールデータ.intサービス種類 Then
            W短期 = Nothing
            With CType(mData.スケジュールデータ, c月間スケジュール27_特定施設短期)
                ' Takes the care level for the start date; d日付関係.日付D_Int gives the index into
                ' m要介護度リスト.
                wRork要介後度 = m要介護度リスト(d日付関係.日付D_Int(サービス開始日時))
                W短期 = New c月間スケジュール27_特定施設短期(ToInt(.サービス種類, False), True, .更新キー, jjV2,
                                                   mData.請求_利用者情報.公費リスト, サービス開始日時, サービス終了日時,
                                                   wRork要介後度, .夜間看護体制加算, .有無_30日超過, .対象_XX_減算指定,
                                                   加算_介護職員処遇改善加算)

                ' Only when construction reported no error is the end date checked. If the end
                ' date's care level begins with 要支援, the schedule is still returned but carries an
                ' error saying it cannot be scheduled on the last day; a level beginning with 要介護
                ' leaves it unchanged.
                If "" = W短期.ErrMsg Then
                    wRork要介後度 = m要介護度リスト(d日付関係.日付D_Int(サービス終了日時))
                    Dim w要介護度Name As String = Mid(wRork要介後度, 1, 3)
                    If "要支援" = w要介護度Name Then
                        W短期.ErrMsg = "最終日は、" & wRork要介後度 & " なので、スケジュールできません"
                    End If
                End If
                Return W短期

            End With
        Else
            ' Any type other than 27 takes this branch with the type 28 class; the end-date check
            ' is identical.
            Dim W地域密着短期 As c月間スケジュール28_地域密着特定施設短期
            W地域密着短期 = Nothing
            With CType(mData.スケジュールデータ, c月間スケジュール28_地域密着特定施設短期)
                wRork要介後度 = m要介護度リスト(d日付関係.日付D_Int(サービス開始日時))
                W地域密着短期 = New c月間スケジュール28_地域密着特定施設短期(ToInt(.サービス種類, False), True, .更新キー, jjV2,
                                                   mData.請求_利用者情報.公費リスト, サービス開始日時, サービス終了日時,
                                                   wRork要介後度, .夜間看護体制加算, .有無_30日超過, .対象_XX_減算指定,
                                                   加算_介護職員処遇改善加算)
                If "" = W地域密着短期.ErrMsg Then
                    wRork要介後度 = m要介護度リスト(d日付関係.日付D_Int(サービス終了日時))
                    Dim w要介護度Name As String = Mid(wRork要介後度, 1, 3)
                    If "要支援" = w要介護度Name Then
                        W地域密着短期.ErrMsg = "最終日は、" & wRork要介後度 & " なので、スケジュールできません"
                    End If
                End If
                Return W地域密着短期

            End With
        End If
    End Function
    ''' <summary>
    ''' Controls are initialised and the calendar shown before 初期表示処理 loads the values.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            InitContorols()
            .dateカレンダー.Visible = True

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
        itemName1 = "減算指定"

        With CType(mData.スケジュールデータ, c月間スケジュール27_特定施設短期)
        End With
        With iキャッシュ_データ
        End With

        Return allOK
    End Function
    Public Sub 初期表示処理()
        With クライアントForm

            画面_減算指定_定員超過.Visible = False

            Dim spsV短期 As c月間スケジュール27_特定施設短期
            ' Stored values are read through the type 27 class.
            spsV短期 = CType(mData.スケジュールデータ, c月間スケジュール27_特定施設短期)

            Dim wフォームJig As cCashJigyosyo
            ' With an office key, the cached office record is fetched and its defaults applied.
            ' Because the flag is still True, that call only records the night-nursing default and
            ' leaves the checkbox alone.
            If "" = spsV短期.FK_事業所 Then
            Else
                wフォームJig = mCashManager.Get_サービス事業所情報_PK_Key(spsV短期.FK_事業所)
                クライアントForm_事業所選択後のデフォルト値を設定(wフォームJig)
            End If
            ' The checkbox follows the stored value and is checked only when the value's first
            ' character is 2; its change event is ignored because the flag is still set.
            .CheckBox1.Checked = ("2" = Mid(spsV短期.夜間看護体制加算, 1, 1))

            初期表示_共通(m提供票日付リスト)

        End With

        ' Clearing the flag before the single InvokeScreen2Data call lets the first recalculation
        ' run and activates the change handlers.
        mIsScreen2Dataの処理中 = False
        InvokeScreen2Data()

        m事業所リスト.RefreshJigyosyoList()

    End Sub

    ''' <summary>
    ''' Returns True at once when a recalculation is already running or initial display is still in
    ''' progress.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        If mIsScreen2Dataの処理中 Then
            Return True
        End If
        mIsScreen2Dataの処理中 = True

        MyBase.InvokeScreen2Data()

        Dim wtime開始時間 As String = ""

        Dim str夜間看護体制加算 As String
        Dim wコード As String

        With CType(mData.スケジュールデータ, c月間スケジュール27_特定施設短期)

            ' The night-nursing value is 1.なし unless CheckBox1 is checked, in which case it is
            ' 2.あり. The service code is cleared and OK is disabled before the rebuild.
            str夜間看護体制加算 = "1.なし"
            wコード = ""

            With クライアントForm
                .btnOK.Enabled = False
                If .CheckBox1.Checked Then
                    str夜間看護体制加算 = "2.あり"
                End If
            End With
            .夜間看護体制加算 = str夜間看護体制加算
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
    ''' Office default for night nursing, kept for the warning in クライアントForm_Value_Changed.
    ''' </summary>
    Private m夜間看護体制_デフォルト値 As String
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)

        ' Type 27 takes the short-term specified-facility default; any other type takes the
        ' community-based one.
        If 27 = mData.スケジュールデータ.intサービス種類 Then
            m夜間看護体制_デフォルト値 = jjV2.詳細_短期特定施設_夜間看護体制
        Else
            m夜間看護体制_デフォルト値 = jjV2.詳細_短期地域密着型特定施設_夜間看護体制
        End If


        ' During initial display only the default is stored. Afterwards the checkbox is set from
        ' it (checked when the default starts with 2), which fires CheckedChanged and so a
        ' recalculation.
        If mIsScreen2Dataの処理中 Then     '*****
            Exit Sub
        End If          '*****


        Dim wDef夜間看護体制加算 As String
        wDef夜間看護体制加算 = m夜間看護体制_デフォルト値
        With クライアントForm
            .CheckBox1.Checked = ("2" = Mid(wDef夜間看護体制加算, 1, 1))
        End With

    End Sub

    Private Sub クライアントForm_Value_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIsScreen2Dataの処理中 Then     '*****
            Exit Sub
        End If          '*****

        With クライアントForm
            ' Warns only when the box is being checked, the office default does not start with 2
            ' and an office is selected; unchecking never warns.
            If sender.Equals(.CheckBox1) Then
                If .CheckBox1.Checked Then
                    If "2" = Mid(m夜間看護体制_デフォルト値, 1, 1) Then
                    Else
                        If "" = mData.スケジュールデータ.FK_事業所 Then
                        Else
                            ShowMsg("事業所情報の「夜間看護体制(" & m夜間看護体制_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If

        End With

        ' Every change made outside initial display recalculates and refreshes the office list.
        InvokeScreen2Data()
        m事業所リスト.RefreshJigyosyoList()
    End Sub


    ''' <summary>
    ''' Only CheckBox1 is wired here; time and calendar changes arrive through the overrides below.
    ''' </summary>
    Private Sub AddHandler_Sub()
        With クライアントForm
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
    Public Overrides Sub クライアントForm_Clickカレンダー日付(sender As MyCalendar, clickDate As Date, dayList() As Boolean)
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If mIsScreen2Dataの処理中 Then Exit Sub
        InvokeScreen2Data()
    End Sub
End Class

''' <summary>
''' Type 28 variant: it only routes construction to the community-based overload, and every
''' behaviour is inherited.
''' </summary>
Public Class c吹き出し_月間_28_地域密着型特定施設短期 : Inherits c吹き出し_月間_27_特定施設短期

    Sub New(ByRef iスケジュールデータ As c月間スケジュール28_地域密着特定施設短期,
                                             ByRef riyosyaInf As c請求_利用者情報, ByRef i提供票_日付リスト() As Boolean)
        MyBase.New(iスケジュールデータ, riyosyaInf, i提供票_日付リスト)
    End Sub

End Class
