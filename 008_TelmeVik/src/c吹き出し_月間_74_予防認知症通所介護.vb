''' <summary>
''' Runs the edit balloon for one schedule entry of this service type: it builds form
''' f吹き出し_74_予防認知症通所介護, gives the base class's 画面_ slots this form's controls, and keeps
''' mData.スケジュールデータ in step with the screen. The expected order is the constructor, then
''' クライアントForm_Myプログラム開始 and 初期表示処理, then event handlers. Checkbox, time and calendar changes all
''' lead to InvokeScreen2Data. That method writes the box states into the schedule as "1.なし"/"2.あり"
''' style strings, checks for time overlap and, if none, rebuilds the schedule and its units. The
''' shared flag mIsScreen2Dataの処理中 starts True, so handlers do nothing until 初期表示処理 clears it, and
''' it is set again during each rebuild to stop re-entry.
''' </summary>
Public Class c吹き出し_月間_74_予防認知症通所介護
    Inherits c吹き出し_画面_共通

    ''' <summary>
    ''' Created in the constructor and cleared by クライアントForm_Nothing; every 画面_ property below reads
    ''' through it, so they only give controls while it is set.
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_74_予防認知症通所介護
    ''' <summary>
    ''' Built in the constructor; its スケジュールデータ is replaced by the rebuilt schedule each time
    ''' InvokeScreen2Data passes its checks.
    ''' </summary>
    Public mData As c吹き出し_データ_共通

#Region "コントロール"


    ''' <summary>
    ''' Each override hands the inherited screen slot of the same role one control of クライアントForm.
    ''' </summary>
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
    ''' This screen has no start or end date panels, so both date slots give Nothing.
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


    Public Overrides ReadOnly Property 画面_lblMsg() As System.Windows.Forms.Label
        Get
            'エラーメッセージ表示用ラベル
            Return クライアントForm.lblMsg
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl単位数() As Label
        Get
            Return クライアントForm.lbl単位数
        End Get
    End Property
    'MARK 新しい項目を追加するたびに編集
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
            Return Me.クライアントForm.ToolTip1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_若年性認知症利用者受入加算() As CheckBox
        Get
            Return クライアントForm.chk若年性認知症ケア加算
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_減算指定_なし() As RadioButton
        Get
            Return クライアントForm.radio減算_なし
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_減算指定_職員欠員() As RadioButton
        Get
            Return クライアントForm.radio減算_職員欠員
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_減算指定_定員超過() As RadioButton
        Get
            Return クライアントForm.radio減算_定員超過
        End Get
    End Property

    ''' <summary>
    ''' The numbered radio buttons are bound only by this mapping: 395 is なし, 394 is Ⅰ and 393 is Ⅱ.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし() As RadioButton
        Get
            Return クライアントForm.RadioButton395
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ() As RadioButton
        Get
            Return クライアントForm.RadioButton394
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ() As RadioButton
        Get
            Return クライアントForm.RadioButton393
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_事業所提供地域() As Panel
        Get
            Return クライアントForm.Panel3
        End Get
    End Property
    ''' <summary>
    ''' RadioButton1 to RadioButton4 map in order to なし, Ⅰ, Ⅱ and Ⅲ.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_なし() As RadioButton
        Get
            Return クライアントForm.RadioButton1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅰ() As RadioButton
        Get
            Return クライアントForm.RadioButton2
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅱ() As RadioButton
        Get
            Return クライアントForm.RadioButton3
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅲ() As RadioButton
        Get
            Return クライアントForm.RadioButton4
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_通所_送迎減算() As System.Windows.Forms.CheckBox
        Get
            Return Me.クライアントForm.CheckBox5
        End Get
    End Property

#End Region


    ''' <summary>
    ''' Indexed by day of month 1 to 31, with slot 0 unused; filled in the constructor and read by
    ''' Createサービス種類別スケジュール for the day of the service start.
    ''' </summary>
    Private m要介護度リスト(31) As String

    Public Sub New(ByRef iスケジュールデータ As c月間スケジュール74_予防認知症通所介護, ByRef riyosyaInf As c請求_利用者情報, _
    ByRef i提供票_日付リスト() As Boolean, ByVal is新規スケジュール As Boolean)

        ' The provider list is set to this schedule's service type before the form exists.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)

        Me.クライアントForm = New f吹き出し_74_予防認知症通所介護
        ' The current client form is stored before this form replaces it; the two lines cannot be
        ' swapped without losing the previous form.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm

        ' Handlers are attached while mIsScreen2Dataの処理中 is still True, so CheckedChanged events
        ' raised during setup return at once.
        AddHandler_Sub()

        ' Record data and the lock flags (〆, bathing, training) are then filled by the shared
        ' day-care helper, which also receives the calendar.
        mData = New c吹き出し_データ_共通(CreateControlList, riyosyaInf, iスケジュールデータ, Nothing)
        mIs新規スケジュール = is新規スケジュール

        ''記録データの取得

        c吹き出し_月間_15_通所介護.s_Check通所系_記録関連(riyosyaInf, i提供票_日付リスト, iスケジュールデータ.intサービス種類, iスケジュールデータ.サービス開始_日時, _
                                                      m記録_〆, mIs記録による日付Disable, _
                                                      m記録_入浴介助加算, mIs記録による入浴介助加算Disable, _
                                                      m記録_機能訓練加算, mIs記録による機能訓練加算Disable, _
                                                      クライアントForm.dateカレンダー)

        ''提供票リスト

        ReDim m提供票日付リスト(31)
        ' With a provision list, the calendar is disabled and days 1 to 31 are copied, so the
        ' caller's array needs at least 32 elements. Without one, the freshly ReDim'd array stays
        ' all False.
        If i提供票_日付リスト IsNot Nothing Then
            Me.クライアントForm.dateカレンダー.Enabled = False
            For i As Integer = 1 To 31
                m提供票日付リスト(i) = i提供票_日付リスト(i)
            Next
        End If

        ''要介護度
        For i As Integer = 1 To 31
            ' The care-level list is read by day index, one entry per day of the month.
            m要介護度リスト(i) = riyosyaInf.保険証情報.要介護リスト(i)
        Next

    End Sub

    ''' <summary>
    ''' Sized 0 to 31 in the constructor; only indexes 1 to 31 are set and passed to 初期表示_共通.
    ''' </summary>
    Private m提供票日付リスト() As Boolean

    Private mIs新規スケジュール As Boolean
    ''' <summary>
    ''' Starting True makes InvokeScreen2Data and the event handlers no-ops until 初期表示処理 sets it
    ''' False. InvokeScreen2Data sets it True again while it runs.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True

#Region "変数----------------------------------------------------"

    ''' <summary>
    ''' These defaults are copied from the provider cache by クライアントForm_事業所選択後のデフォルト値を設定. Checks in
    ''' this class test the first character, and "2" means the provider has the feature.
    ''' </summary>
    Private m開始時間_デフォルト値 As Date
    Private m終了時間_デフォルト値 As Date
    Private m時間延長体制_デフォルト値 As String

    Private m個別機能訓練_デフォルト値 As String
    Private m入浴介助_デフォルト値 As String
    Private m栄養マネジメント_デフォルト値 As String
    Private m口腔機能_デフォルト値 As String

    ''「〆」記録
    Private m記録_〆() As cデータ_サービス開始終了記録
    ''入浴記録
    Private m記録_入浴介助加算() As cデータ_入浴記録
    ''機能訓練記録
    Private m記録_機能訓練加算() As cデータ_機能訓練記録01_基本

    ''「〆」記録による日付操作Disable
    Private mIs記録による日付Disable As Boolean
    ''入浴記録による入浴加算変更Disable
    Private mIs記録による入浴介助加算Disable As Boolean
    ''機能訓練記録による機能訓練加算変更Disable
    Private mIs記録による機能訓練加算Disable As Boolean

#End Region


    Public Overrides ReadOnly Property 週間データ用_曜日() As String
        Get
            Return CType(mData.スケジュールデータ, c月間スケジュール74_予防認知症通所介護).週間データ用_曜日
        End Get
    End Property

    ''' <summary>
    ''' Builds a fresh schedule object from the current schedule's fields and the given times. The
    ''' care level is the list entry for the start date's day; for example, a start on the 12th uses
    ''' m要介護度リスト(12). The transport flag becomes "2.あり" when 加算_通所_送迎減算 is true and "1.なし"
    ''' otherwise.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As c請求_基本
        Dim sc As c月間スケジュール74_予防認知症通所介護 = Nothing
        Dim スケジュールデータ As c月間スケジュール74_予防認知症通所介護 = mData.スケジュールデータ
        Dim 要介護度 As String
        要介護度 = Me.m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))

        sc = New c月間スケジュール74_予防認知症通所介護( _
                                    fc.ToInt(スケジュールデータ.サービス種類, False), _
                                    True, _
                                    スケジュールデータ.更新キー, _
                                    jjV2, mData.請求_利用者情報.公費リスト, _
                                    要介護度, _
                                    スケジュールデータ.有無_日常生活上の世話, _
                                        サービス開始日時, サービス終了日時, _
                                        スケジュールデータ.対象_XX_減算指定, _
                                            スケジュールデータ.有無_入浴介助, _
                                            スケジュールデータ.有無_個別機能訓練, _
                                            スケジュールデータ.有無_栄養マネジメント, _
                                            スケジュールデータ.有無_口腔機能向上, _
                                        スケジュールデータ.対象_XX_サービス提供体制強化, _
                                    スケジュールデータ.Is若年性認知症利用者受入加算, _
                                    IIf(加算_通所_送迎減算, "2.あり", "1.なし"), _
                                    加算_介護職員処遇改善加算)

        Return sc
    End Function
    ''' <summary>
    ''' Controls are initialised first. Then the weekly layout is applied, or in monthly mode the
    ''' calendar is shown. The initial display that loads data into them comes last.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            InitContorols()

            If Me.データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                InitControls_週間()
            Else
                .dateカレンダー.Visible = True
            End If

            Me.初期表示処理()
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


    ''' <summary>
    ''' Gives True for either value of isNew; this screen adds no checks here.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function


    ''' <summary>
    ''' For each of four provider settings whose first character is "1", a checked matching box adds
    ''' one message and makes the result False. All four checks always run, so errItems gathers
    ''' every conflict and not just the first. An empty setting string has no first character "1",
    ''' so it raises no conflict.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As System.Collections.Generic.List(Of String)) As Boolean
        fc._Assert(Not iキャッシュ_データ Is Nothing, "プロパティ確認：事業所情報がNothing")
        errItems = New List(Of String)
        事業所情報_プロパティ_確認 = True
        Dim mGen As String = "減算指定"

        Dim スケジュールデータ As c月間スケジュール74_予防認知症通所介護 = mData.スケジュールデータ
        With iキャッシュ_データ

            If "1" = Mid(.詳細_介護予防地域密着通所介護_機能訓練体制, 1, 1) Then
                If クライアントForm.chk個別機能訓練加算.Checked Then
                    errItems.Add(Edit事業所プロパティMsg("個別機能訓練体制", "なし"))
                    事業所情報_プロパティ_確認 = False
                End If
            End If

            If "1" = Mid(.詳細_介護予防地域密着通所介護_入浴介助, 1, 1) Then
                If クライアントForm.chk入浴介助加算.Checked Then
                    errItems.Add(Edit事業所プロパティMsg("入浴介助体制", "なし"))
                    事業所情報_プロパティ_確認 = False
                End If
            End If

            If "1" = Mid(.詳細_介護予防地域密着通所介護_栄養マネジメント体制, 1, 1) Then
                If クライアントForm.chk栄養マネジメント加算.Checked Then
                    errItems.Add(Edit事業所プロパティMsg("栄養改善体制", "なし"))
                    事業所情報_プロパティ_確認 = False
                End If
            End If

            If "1" = Mid(.詳細_介護予防地域密着通所介護_口腔機能, 1, 1) Then
                If クライアントForm.chk口腔機能向上加算.Checked Then
                    errItems.Add(Edit事業所プロパティMsg("口腔機能向上体制", "なし"))
                    事業所情報_プロパティ_確認 = False
                End If
            End If
        End With
    End Function


#Region "初期表示処理"
    ''' <summary>
    ''' Loads saved data into the form. Flag order matters here: defaults and checkbox states are
    ''' set while handlers are still muted, and one InvokeScreen2Data run then follows.
    ''' </summary>
    Public Sub 初期表示処理()
        With Me.クライアントForm
            Dim スケジュールデータ As c月間スケジュール74_予防認知症通所介護 = mData.スケジュールデータ

            ' With a provider set, its defaults are stored. Because the flag is still True, that
            ' method returns before touching any checkbox or time.
            If "" <> スケジュールデータ.FK_事業所 Then
                Dim jjV2 As cCashJigyosyo
                jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(スケジュールデータ.FK_事業所)
                クライアントForm_事業所選択後のデフォルト値を設定(jjV2)
            End If

            ' A box is checked only when the saved string starts with "2", as in "2.あり" or "2.該当";
            ' anything else, including "", leaves it unchecked.
            .chk日常生活上の世話.Checked = "2" = Mid(スケジュールデータ.有無_日常生活上の世話, 1, 1)
            .chk個別機能訓練加算.Checked = "2" = Mid(スケジュールデータ.有無_個別機能訓練, 1, 1)
            .chk入浴介助加算.Checked = "2" = Mid(スケジュールデータ.有無_入浴介助, 1, 1)
            .chk栄養マネジメント加算.Checked = "2" = Mid(スケジュールデータ.有無_栄養マネジメント, 1, 1)
            .chk口腔機能向上加算.Checked = "2" = Mid(スケジュールデータ.有無_口腔機能向上, 1, 1)

            初期表示_共通(m提供票日付リスト)

            ' From here on, handlers and InvokeScreen2Data run; the call below builds the schedule
            ' once from the loaded screen.
            mIsScreen2Dataの処理中 = False

            InvokeScreen2Data()

            ' Only new schedules in service-provision mode get 日常生活上の世話 adjusted from the times.
            ' Any change to the box fires Value_Changed, which runs a rebuild.
            If fc.Isサービス提供モード Then
                If mIs新規スケジュール Then
                    Me.check日常生活上の世話()
                End If
            End If

            ' Record locks are applied last, so boxes and times set above stay visible but cannot
            ' be edited when a record exists.
            .chk入浴介助加算.Enabled = Not mIs記録による入浴介助加算Disable
            .chk個別機能訓練加算.Enabled = Not mIs記録による機能訓練加算Disable

            .time開始時間.Enabled = Not mIs記録による日付Disable
            .time終了時間.Enabled = Not mIs記録による日付Disable
            .chk日常生活上の世話.Enabled = Not mIs記録による日付Disable

            m事業所リスト.RefreshJigyosyoList()

        End With
    End Sub

    ''' <summary>
    ''' Turns the screen into schedule data: box states become strings, the overlap check runs, and
    ''' only if it passes is the schedule rebuilt and its units recalculated.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean

        ''２重処理している場合は、制御をかえす
        If mIsScreen2Dataの処理中 = True Then

            Return True
        End If

        mIsScreen2Dataの処理中 = True

        MyBase.InvokeScreen2Data()

        Dim msgErr As String

        Dim 開始時間 As String = ""
        Dim 終了時間 As String = ""

        Dim サービスコード As String = ""

        Dim スケジュールデータ As c月間スケジュール74_予防認知症通所介護 = mData.スケジュールデータ

        ' Defaults match an unchecked box. Note that 栄養 and 口腔 use the "1.非該当"/"2.該当" pair, while
        ' the others use "1.なし"/"2.あり".
        Dim 日常生活上の世話 As String = "1.なし"
        Dim 入浴加算 As String = "1.なし"

        Dim 口腔 As String = "1.非該当"
        Dim 栄養 As String = "1.非該当"
        Dim 機能 As String = "1.なし"
        Dim 若年性認知症ケア加算 As String = ""

        With Me.クライアントForm

            'とりあえずボタンを押せなくする
            .btnOK.Enabled = False

            If .chk日常生活上の世話.Checked Then
                日常生活上の世話 = "2.あり"
            End If

            If .chk個別機能訓練加算.Checked Then
                機能 = "2.あり"
            End If

            If .chk入浴介助加算.Checked Then
                入浴加算 = "2.あり"
            End If

            If .chk栄養マネジメント加算.Checked Then
                栄養 = "2.該当"
            End If

            If .chk口腔機能向上加算.Checked Then
                口腔 = "2.該当"
            End If

            '時刻
            If IsDate(.time開始時間.Text) Then
                開始時間 = Me.画面_text開始時間.Text
            End If

            If IsDate(.time終了時間.Text) Then
                終了時間 = Me.画面_text終了時間.Text
            End If

        End With

        '内部データ更新
        With スケジュールデータ

            ' The schedule strings are overwritten from the boxes every time; the service code is
            ' cleared here, ahead of the rebuild.
            .有無_日常生活上の世話 = 日常生活上の世話
            .有無_個別機能訓練 = 機能
            .有無_入浴介助 = 入浴加算

            .有無_栄養マネジメント = 栄養
            .有無_口腔機能向上 = 口腔

            .サービスコード = サービスコード

            ''入力チェック
            msgErr = ""

            '時間重複チェック
            If msgErr = "" Then
                ' Overlap is checked on the schedule's own type, provider and start/end times. A
                ' non-empty result is an error message and gets a prefix naming the overlap.
                msgErr = Is通所系スケジュールの時間重複チェックOK(mData.スケジュールデータ.intサービス種類, _
                           mData.スケジュールデータ.FK_事業所, _
                           mData.スケジュールデータ.サービス開始_日時, mData.スケジュールデータ.サービス終了_日時)

                If msgErr <> "" Then
                    msgErr = "スケジュール重複あり - " & msgErr
                End If
            End If



            ' On error, the message is shown, the unit label is cleared and the existing schedule
            ' object is kept as is, with no rebuild.
            If msgErr <> "" Then
                '失敗(なんもとらんと帰る)

                .ErrMsg = msgErr
                Me.クライアントForm.lblMsg.Text = msgErr
                Me.クライアントForm.lbl単位数.Text = ""

                Me.クライアントForm.picタイトル.Refresh()
            Else
                'データをクリアしてからデータを作成
                mData.スケジュールデータ = Me.クライアントForm_スケジュール再作成と単位数計算()
            End If

        End With  '内部データ更新

        ' The flag is cleared on both paths, and the result is always True.
        mIsScreen2Dataの処理中 = False
        Return True

    End Function

#End Region


    ''' <summary>
    ''' Reads one provider's cached defaults into the m…_デフォルト値 fields. When not called during a
    ''' load or rebuild, it also resets the boxes and times from them.
    ''' </summary>
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
        Dim isこの事業所のデータ As Boolean


        Me.m開始時間_デフォルト値 = jjV2.詳細_介護予防地域密着通所介護_開始時間
        Me.m終了時間_デフォルト値 = jjV2.詳細_介護予防地域密着通所介護_終了時間
        Me.m時間延長体制_デフォルト値 = jjV2.詳細_介護予防地域密着通所介護_時間延長


        With Me.クライアントForm
            Dim スケジュールデータ As c月間スケジュール74_予防認知症通所介護 = mData.スケジュールデータ

            If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(スケジュールデータ.サービス種類, False)) Then
                If jjV2.PK_サービス事業者 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(スケジュールデータ.サービス種類, False)) Then
                    Dim 事業所適用日時 As Date
                    Dim 適用中の事業所か As Boolean

                    事業所適用日時 = スケジュールデータ.サービス開始_日時
                    適用中の事業所か = False

                    If データ_週間or月間 = en.吹き出し_週間or月間.週間 _
                        OrElse mAdo.isNull_YMD_WeekYMD(スケジュールデータ.サービス開始_日時) _
                        OrElse mAdo.isNull_YMD_WeekYMD(スケジュールデータ.サービス終了_日時) Then
                        ''-------------------------------------------------
                        ''●auto事業所指定Ｋ
                        ''かつ
                        ''　請求データの開始終了年月日時が「年月がnull」の時
                        ''　または、開始は設定されていて終了年月日時が「年月がnull」
                        ''　⇒再請求データ：何も変更なし：認証データ：[請求.開始日]-[未来最終変更日]-[請求.終了日]の事業所を適用
                        ''-------------------------------------------------
                        適用中の事業所か = True
                        事業所適用日時 = mData.請求_利用者情報.請求年月_月初
                    End If

                End If
            End If

            ''配食や入浴等
            m個別機能訓練_デフォルト値 = jjV2.詳細_介護予防地域密着通所介護_機能訓練体制
            m入浴介助_デフォルト値 = jjV2.詳細_介護予防地域密着通所介護_入浴介助
            m栄養マネジメント_デフォルト値 = jjV2.詳細_介護予防地域密着通所介護_栄養マネジメント体制
            m口腔機能_デフォルト値 = jjV2.詳細_介護予防地域密着通所介護_口腔機能

            ''事業所のデフォルト値を設定
            If mIsScreen2Dataの処理中 = True Then
                ' During the initial load or a running rebuild, only the default fields are
                ' updated; boxes and times are left as loaded.
                Return
            End If

            ''-----------------------------------
            Me.check日常生活上の世話()
            ''-----------------------------------


            ''自社提供のスケジュールか

            isこの事業所のデータ = mCashManager.mJisyaJoho.Is自社_サービス提供事業所(スケジュールデータ.intサービス種類, jjV2.PK_サービス事業者)

            Dim f個別機能訓練 As Boolean
            Dim f入浴介助 As Boolean
            Dim f栄養マネジメント As Boolean
            Dim f口腔機能向上 As Boolean
            Dim f若年性認知症ケア加算 As Boolean

            ' Training needs a provider value of 2 or more, while the boxes below need exactly 2.
            ' In service-provision mode, or for the company's own provider, the stored initial
            ' value must also pass; otherwise the provider value alone decides.
            f個別機能訓練 = 2 <= fc.ToInt(m個別機能訓練_デフォルト値, False)
            If f個別機能訓練 Then
                If fc.Isサービス提供モード OrElse isこの事業所のデータ Then
                    f個別機能訓練 = 2 <= fc.ToInt(mCashManager.m初期値情報.val対象_74_機能訓練, False)
                End If
            End If

            '入浴介助
            f入浴介助 = (2 = fc.ToInt(Me.m入浴介助_デフォルト値, False))
            If f入浴介助 Then
                If fc.Isサービス提供モード OrElse isこの事業所のデータ Then
                    f入浴介助 = (2 = fc.ToInt(mCashManager.m初期値情報.val対象_74_入浴, False))
                End If
            End If

            f栄養マネジメント = (2 = fc.ToInt(m栄養マネジメント_デフォルト値, False))
            If f栄養マネジメント Then
                If fc.Isサービス提供モード OrElse isこの事業所のデータ Then
                    f栄養マネジメント = (2 = fc.ToInt(mCashManager.m初期値情報.val対象_74_栄養改善加算, False))
                End If
            End If

            f口腔機能向上 = (2 = fc.ToInt(m口腔機能_デフォルト値, False))
            If f口腔機能向上 Then
                If fc.Isサービス提供モード OrElse isこの事業所のデータ Then
                    f口腔機能向上 = (2 = fc.ToInt(mCashManager.m初期値情報.val対象_74_口腔機能向上, False))
                End If
            End If

            ' Unlike the boxes above, this one is forced False when neither service-provision mode
            ' nor own-provider applies, even if the provider supports it.
            f若年性認知症ケア加算 = 2 = fc.ToInt(jjV2.f_Get事象優先_事業所体制_若年性認知症利用者受入加算(スケジュールデータ.intサービス種類, 0, True), False)
            If f若年性認知症ケア加算 Then
                If fc.Isサービス提供モード OrElse isこの事業所のデータ Then
                    f若年性認知症ケア加算 = mCashManager.m初期値情報.val対象_74_若年性認知症利用者受入加算
                Else
                    f若年性認知症ケア加算 = False
                End If
            End If


            ' Each change of Checked on the four wired boxes fires Value_Changed, which may warn
            ' and runs a rebuild; the 若年性 box is not wired in AddHandler_Sub.
            Me.クライアントForm.chk個別機能訓練加算.Checked = f個別機能訓練
            Me.クライアントForm.chk入浴介助加算.Checked = f入浴介助
            Me.クライアントForm.chk栄養マネジメント加算.Checked = f栄養マネジメント
            Me.クライアントForm.chk口腔機能向上加算.Checked = f口腔機能向上
            Me.クライアントForm.chk若年性認知症ケア加算.Checked = f若年性認知症ケア加算

            ' Times are overwritten only when the provider has a non-null default, so a blank
            ' default keeps what the user entered.
            If Not mAdo.isNullDate(m開始時間_デフォルト値) Then
                Me.クライアントForm.time開始時間.Text = fc.d日付関係.時間HM(m開始時間_デフォルト値, False)
            End If
            If Not mAdo.isNullDate(m終了時間_デフォルト値) Then
                Me.クライアントForm.time終了時間.Text = fc.d日付関係.時間HM(m終了時間_デフォルト値, False)
            End If

        End With
    End Sub


#Region " 無条件チェック"

    ''' <summary>
    ''' Ticks 日常生活上の世話 when the provider's time-extension setting starts with "2" and the visit
    ''' lasts 480 minutes or more, and unticks it in every other case. It returns without change if
    ''' either time does not parse.
    ''' </summary>
    Private Sub check日常生活上の世話()
        With Me.クライアントForm

            If IsDate(.time開始時間.Text) AndAlso IsDate(.time終了時間.Text) Then
                ''ok
            Else
                Exit Sub
            End If

            Dim f加算 As Boolean = False

            Dim 開始時刻 As Date

            Dim 終了時刻 As Date

            Dim 時間分数 As Long

            開始時刻 = CDate("2000/1/1 " & .time開始時間.Text)
            終了時刻 = CDate("2000/1/1 " & .time終了時間.Text)

            ' An end before the start counts as the next day: 22:00 to 06:00 gives 480 minutes.
            If 終了時刻 < 開始時刻 Then
                終了時刻 = DateAdd(DateInterval.Day, 1, 終了時刻)
            End If

            時間分数 = DateDiff(DateInterval.Minute, 開始時刻, 終了時刻)

            ' For service types not measured as "at least", one minute is taken off, so 09:00 to
            ' 17:00 gives 479 and does not reach 480.
            If Not Ver4対応_サービスコード.Isサービス提供時間_以上(mData.スケジュールデータ.intサービス種類) Then
                時間分数 -= 1
            End If

            If "2" = Mid(m時間延長体制_デフォルト値, 1, 1) Then
                If 時間分数 >= 480 Then
                    If .chk日常生活上の世話.Checked = False Then
                        .chk日常生活上の世話.Checked = True

                    End If
                    f加算 = True
                End If
            End If

            If .chk日常生活上の世話.Checked AndAlso f加算 = False Then
                .chk日常生活上の世話.Checked = False
            End If

        End With
    End Sub

#End Region


#Region "減算チェックオーバーライド"
    ''' <summary>
    ''' Shared handler for the five wired boxes. It does nothing during a load or rebuild. Otherwise
    ''' it warns when a box is ticked against the provider's setting, then always rebuilds and
    ''' refreshes the provider list.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As Object, ByVal e As EventArgs)
        If mIsScreen2Dataの処理中 = True Then
            Return
        End If
        With Me.クライアントForm

            If sender.Equals(.chk日常生活上の世話) Then
                If .chk日常生活上の世話.Checked Then

                    ' The warning only appears when the provider has no extension setting ("2")
                    ' and the span, measured by the service-type rule, is 540 minutes or more.
                    If "2" <> Mid(m時間延長体制_デフォルト値, 1, 1) Then
                        If IsDate("2000/1/1 " & Me.画面_text開始時間.Text) AndAlso IsDate("2000/1/1 " & Me.画面_text終了時間.Text) Then
                            Dim 開始時刻 As Date
                            Dim 終了時刻 As Date

                            Dim 時間分数 As Integer

                            開始時刻 = CDate("2000/1/1 " & Me.画面_text開始時間.Text)
                            終了時刻 = CDate("2000/1/1 " & Me.画面_text終了時間.Text)

                            If 終了時刻 < 開始時刻 Then
                                終了時刻 = DateAdd(DateInterval.Day, 1, 終了時刻)
                            End If

                            時間分数 = Ver4対応_サービスコード.Get時間分数_未満か以上(mData.スケジュールデータ.intサービス種類, 開始時刻, 終了時刻)

                            If 時間分数 >= 540 Then
                                MsgBox("事業所情報の時間延長体制(" & m時間延長体制_デフォルト値 & ")で「延長」が指定されました")
                            End If
                        End If
                    End If
                End If
            End If


            If sender.Equals(.chk個別機能訓練加算) Then
                If .chk個別機能訓練加算.Checked Then
                    If "2" <> Mid(m個別機能訓練_デフォルト値, 1, 1) Then
                        ' The mismatch warnings are skipped when no provider is selected, since
                        ' the defaults then come from no provider.
                        If "" <> mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「個別機能訓練体制(" & m個別機能訓練_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If

            If sender.Equals(.chk入浴介助加算) Then
                If .chk入浴介助加算.Checked Then
                    If "2" <> Mid(m入浴介助_デフォルト値, 1, 1) Then
                        If "" <> mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「入浴介助体制(" & m入浴介助_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If

            If sender.Equals(.chk栄養マネジメント加算) Then
                If .chk栄養マネジメント加算.Checked Then
                    If "2" <> Mid(m栄養マネジメント_デフォルト値, 1, 1) Then
                        If "" <> mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「栄養改善体制(" & m栄養マネジメント_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If

            If sender.Equals(.chk口腔機能向上加算) Then
                If .chk口腔機能向上加算.Checked Then
                    If "2" <> Mid(m口腔機能_デフォルト値, 1, 1) Then
                        If "" <> mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「口腔機能向上体制(" & m口腔機能_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If

        End With

        ' Runs for every wired box, whatever sender is, so each tick or untick recomputes the
        ' schedule and units.
        InvokeScreen2Data()
        m事業所リスト.RefreshJigyosyoList()
    End Sub


    ''' <summary>
    ''' Only these five boxes are wired; the 若年性 box and the radio buttons get no handler here.
    ''' </summary>
    Private Sub AddHandler_Sub()
        Dim f As f吹き出し_74_予防認知症通所介護 = Me.クライアントForm
        AddHandler f.chk日常生活上の世話.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler f.chk個別機能訓練加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler f.chk入浴介助加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler f.chk栄養マネジメント加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler f.chk口腔機能向上加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
    End Sub
#End Region

    ''' <summary>
    ''' Base handling runs first, then a rebuild. The 日常生活上の世話 check can then flip that box, which
    ''' triggers a second rebuild through Value_Changed.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If mIsScreen2Dataの処理中 Then
        Else
            InvokeScreen2Data()

            check日常生活上の世話()
        End If
    End Sub

    ''' <summary>
    ''' The base handler updates the calendar state first, then the schedule is rebuilt unless a
    ''' load or rebuild is already running.
    ''' </summary>
    Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If mIsScreen2Dataの処理中 Then
        Else
            InvokeScreen2Data()
        End If
    End Sub


    ''' <summary>
    ''' カレンダーの日付初期選択状態を、「〆」記録で規制する
    ''' 選択することはあっても選択を解除することはok[add 2008/04/21]
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="isCancel"></param>
    ''' <remarks></remarks>
    Public Overrides Sub クライアントForm_Clickカレンダー日付_クリック前(ByVal sender As MyButton, ByRef isCancel As Boolean)
        ' The day number comes from the button's text and is used directly as an index into the 〆
        ' records.
        Dim iButtonDay As Integer = fc.ToInt(sender._My文字列, False)

        ''３．カレンダーの日付：「〆」記録がない日のみ日付を設定可能
        If Not m記録_〆 Is Nothing Then
            ' The click is cancelled whenever that day has a 〆 record, whether the day is being
            ' selected or cleared. With no record array, every day is allowed.
            If Not m記録_〆(iButtonDay) Is Nothing Then
                MsgBox(iButtonDay & "日は「〆」記録があるので指定できません。", MsgBoxStyle.Exclamation)
                isCancel = True
            End If
        End If

    End Sub

End Class
