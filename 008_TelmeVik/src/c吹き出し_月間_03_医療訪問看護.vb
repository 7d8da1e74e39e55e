' Drives the medical home-visit nursing popup: it ties a derived class's form to a c吹き出し_データ_共通,
' loads the stored medical schedule into the controls and writes the controls back. The
' constructor wires handlers and data. クライアントForm_Myプログラム開始 then fills the combo lists and calls
' 初期表示処理. After that, every control change goes through クライアントForm_Value_Changed_医療, which sets
' which add-ons are enabled and calls InvokeScreen2Data to store the controls, set 医療_エラー情報 and
' rebuild the schedule. Two shared flags, mIsScreen2Dataの処理中 and Is医療訪問看護処理中, keep these calls
' from re-entering each other while code sets controls.
Option Explicit On
Option Strict Off

''' <summary>
''' Derived classes supply the form through createFormInstance and add behaviour through the four
''' extract hooks, each of which is called at a fixed point noted on its declaration.
''' </summary>
Public MustInherit Class c吹き出し_月間_03_医療訪問看護

    Inherits c吹き出し_画面_共通

#Region "プロパティ"

    ''' <summary>
    ''' 資格者区分コンボ（cmb管理療養費_資格者区分）が保有する選択肢の種類を表現する列挙
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum en資格者コンボ区分
        ''' <summary>
        ''' 「正看護師等」「理学療法士等」「作業療法士」「准看護師」「がん緩和ケア専門看護師」「褥瘡ケア専門看護師」の全てを選択肢に含む
        ''' </summary>
        ''' <remarks></remarks>
        全員
        ''' <summary>
        ''' 「正看護師等」「理学療法士等」「作業療法士」「准看護師」を選択肢に含む
        ''' </summary>
        ''' <remarks></remarks>
        正看等と准看のみ
        ''' <summary>
        ''' cmb管理療養費_資格者区分が選択可能でない状態
        ''' </summary>
        ''' <remarks></remarks>
        不要
    End Enum

    ''' <summary>
    ''' 同行者区分コンボ（cmb管理療養費_複数名訪問_同行者区分）が保有する選択肢の種類を表現する列挙
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum en同行者コンボ区分
        ''' <summary>
        ''' 「正看護師等」「理学療法士等」「作業療法士」「准看護師」「看護補助者」を選択肢に含む
        ''' </summary>
        ''' <remarks></remarks>
        通常
        ''' <summary>
        ''' 通常の選択肢に加え「精神保健福祉士」を選択肢に含む
        ''' </summary>
        ''' <remarks></remarks>
        精神科
        ''' <summary>
        ''' cmb管理療養費_複数名訪問_同行者区分が選択可能でない状態
        ''' </summary>
        ''' <remarks></remarks>
        不要
    End Enum

    ''' <summary>クライアントフォーム（吹き出し）へのリンク</summary>
    Public WithEvents クライアントForm As f吹き出し_03_医療訪問看護

    ''' <summary>データ項目の集合体</summary>
    Public mData As c吹き出し_データ_共通
    ''' <summary>提供票日付リスト</summary>
    Private m提供票日付リスト() As Boolean

#End Region

#Region "プロパティ（Sub用）"

    ''' <summary>
    ''' Re-entrancy guard for InvokeScreen2Data, which returns at once while this is True. The
    ''' constructor sets it, so control changes made during loading do not run the write-back.
    ''' 初期表示処理 clears it just before its single full InvokeScreen2Data call, and InvokeScreen2Data
    ''' sets and clears it around its own work.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean '初回表示＜screen2datafullでスタート＞後、falseになる
    ''' <summary>
    ''' True only during the InvokeScreen2Data call made from the time-text handler. It is what
    ''' makes InvokeScreen2Data recompute the time-based night and extension add-ons, so edits to
    ''' other controls leave those add-ons as the user set them.
    ''' </summary>
    Private mIs時間入力中 As Boolean  ' 時間入力を行ったとき、instartタイマーをstartしないように
    ''' <summary>
    ''' Set when the loaded schedule already has a start date-time, and set briefly around
    ''' InvokeScreen2Data during a calendar click.
    ''' </summary>
    Private mIs日付クリック中 As Boolean
    ''' <summary>
    ''' The user's per-month record, taken from the plan set or the actual set of 医療_請求_利用者情報
    ''' according to Run.MajorNo. The two detail dialogs and the month-level check box read and
    ''' write it, and InvokeScreen2Data checks it for the terminal-care and information-provision
    ''' errors.
    ''' </summary>
    Public m月単位情報 As c医療_請求_月単位情報

    ''' <summary>base医療パネル上のコントロールのリスト</summary>
    Private mControlList As ArrayList

#End Region

#Region "Form事前入力 ＆ 初期表示処理"

    ''' <summary>
    ''' クライアントフォームのインスタンスを生成する。
    ''' </summary>
    ''' <remarks></remarks>
    Protected MustOverride Function createFormInstance() As f吹き出し_03_医療訪問看護

    ''' <summary>
    ''' Hook called at the end of 初期表示処理 with the office cache entry, which is Nothing when the
    ''' schedule has no office key.
    ''' </summary>
    Protected MustOverride Sub extract初期表示処理(ByVal arg事業所情報 As cCashJigyosyo)
    ''' <summary>
    ''' Hook called near the end of InvokeScreen2Data, after the schedule has been rebuilt and the
    ''' month flags stored, and before the guard flag is cleared.
    ''' </summary>
    Protected MustOverride Sub extractInvokeScreen2Data()
    ''' <summary>
    ''' Hook called after the 療養費区分 branch has reset the qualifier and companion lists, so a derived
    ''' class can change what that branch set.
    ''' </summary>
    Protected MustOverride Sub extractChanged療養費区分ComboBox()
    ''' <summary>
    ''' Hook called at the end of each change that gets past the early exit of
    ''' クライアントForm_Value_Changed_医療, just before InvokeScreen2Data.
    ''' </summary>
    Protected MustOverride Sub extractクライアントForm_Value_Changed_医療(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub New( _
        ByRef iスケジュールデータ As c月間スケジュール13_訪問看護, _
        ByRef riyosyaInf As c請求_利用者情報, _
        ByRef i提供票_日付リスト() As Boolean, _
        ByVal i中山間地域事業所リスト As List(Of String), _
        ByVal i中山間地域利用者リスト As List(Of String), _
        ByVal i初回加算事業所リスト As List(Of String), _
        ByVal iスケジュール内全事業所リスト As List(Of String), _
        Optional ByVal i医療_請求_利用者情報 As c医療_請求_利用者情報 = Nothing, _
        Optional ByVal i月間スケジュール_リスト As List(Of c月間DB_データ) = Nothing, _
        Optional ByVal i週間スケジュール_リスト As List(Of c週間DB_データ) = Nothing)

        ' The guard is on from the start, so InvokeScreen2Data calls made by handlers return
        ' immediately until 初期表示処理 finishes loading.
        mIsScreen2Dataの処理中 = True
        ' Kept False here. クライアントForm_Myプログラム開始 turns it on just before the qualifier and
        ' companion lists are built, and only then can the specialist-nurse and 精神保健福祉士 entries
        ' appear.
        Me.mIs精神科表示する = False

        ' Opens the gate in クライアントForm_Value_Changed_医療 and in 初期表示処理. InvokeScreen2Data drops it
        ' briefly while it changes controls itself.
        Me.Is医療訪問看護処理中 = True
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)

        ' createFormInstance is an overridable call made from this base constructor, so the
        ' derived override runs before the derived class's own constructor body. The new form
        ' becomes Run's current client form, and the previous one is kept in Run.SaveクライアントForm.
        Me.クライアントForm = Me.createFormInstance()
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = Me.クライアントForm


        ' Handlers are attached before any data is loaded, so the loading in 初期表示処理 fires them,
        ' and the two guard flags decide how far those calls get.
        Me.AddHandler_Sub()

        Me.mData = New c吹き出し_データ_共通(MyBase.CreateControlList, _
                                             riyosyaInf, _
                                             iスケジュールデータ, _
                                             i医療_請求_利用者情報)
        ' The schedule must be a c月間スケジュール13_訪問看護, or DirectCast throws here.
        With DirectCast(Me.mData.スケジュールデータ, c月間スケジュール13_訪問看護)
            ' Creates an empty medical schedule when none exists, so that 初期表示処理 and
            ' InvokeScreen2Data can read its fields without a null test.
            If ._医療_訪問看護スケジュール Is Nothing Then
                ._医療_訪問看護スケジュール = New c医療_月間DB_データ
                m月単位情報 = New c医療_請求_月単位情報("", 0)
            End If

            ' Chooses the plan or actual month record by the active tab. This replaces any value
            ' set just above.
            If Run.MajorNo = en.タブボタン_番号.予定管理 Then
                m月単位情報 = mData.医療_請求_利用者情報.DB月単位情報_予定
            Else
                m月単位情報 = mData.医療_請求_利用者情報.DB月単位情報_実績
            End If

            ' The office is not chosen on this form. The group is hidden, FK_事業所 is overwritten
            ' with entry 13 of the cache manager's authorised own-office list, and that key
            ' becomes the selected office.
            Me.クライアントForm.gb提供事業所.Visible = False
            ' 自動判別業務のため、事前入力情報を活かさず自動でセット
            .FK_事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(13)
            m事業所リスト.UnSelectJigyosyoList()
            mFirstCare_共通情報.Selected事業所Key = .FK_事業所

            ' The optional lists replace mData's copies only when they are supplied; otherwise
            ' mData keeps what c吹き出し_データ_共通 set.
            If Not (i月間スケジュール_リスト Is Nothing) Then Me.mData._月間スケジュール_リスト = i月間スケジュール_リスト
            If Not (i週間スケジュール_リスト Is Nothing) Then Me.mData._週間スケジュール_リスト = i週間スケジュール_リスト
        End With

        ' Sized 0 to 31 so that a day of the month indexes it directly; slot 0 is not used.
        Me.m提供票日付リスト = New Boolean(31) {}
        ' When a provision-sheet day list is passed, the calendar is locked and days 1 to 31 are
        ' copied, so the passed array needs at least 32 slots or the copy throws. Without a list,
        ' every day stays False and the calendar stays usable. The copy goes to 初期表示_共通 at the end
        ' of 初期表示処理.
        If i提供票_日付リスト IsNot Nothing Then
            Me.クライアントForm.dateカレンダー.Enabled = False
            For i As Integer = 1 To 31
                Me.m提供票日付リスト(i) = i提供票_日付リスト(i)
            Next
        End If
    End Sub


    ''' <summary>
    ''' 下記のプロパティをoverride
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property 画面_base背景() As System.Windows.Forms.PictureBox
        Get
            Return Me.クライアントForm.base背景
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_picタイトル() As System.Windows.Forms.PictureBox
        Get
            Return Me.クライアントForm.picタイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblサービス種類タイトル() As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lblサービス種類タイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_dateカレンダー() As MyCalendar
        Get
            Return Me.クライアントForm.dateカレンダー
        End Get
    End Property
    ''' <summary>
    ''' The base class's start-time and end-time slots map to the medical time controls.
    ''' AddHandler_Sub routes changes to their inner TextBox1 to クライアントForm_XX_時間_TextChanged.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_text開始時間() As MyTime
        Get
            Return Me.クライアントForm.time医療_開始時間
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_text終了時間() As MyTime
        Get
            Return Me.クライアントForm.time医療_終了時間
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl時間間隔() As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lbl医療_サービス時間数
        End Get
    End Property

    ''' <summary>
    ''' This form has no start-date or end-date panels, so callers of these two slots receive
    ''' Nothing.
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
            Return Me.クライアントForm.lblMsg
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl単位数() As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lbl単位数
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl事業所名称() As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lbl事業所名称
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_OK_ボタン() As System.Windows.Forms.Button
        Get
            Return Me.クライアントForm.btnOK
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Cancel_ボタン() As System.Windows.Forms.Button
        Get
            Return Me.クライアントForm.btnCancel
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_削除_ボタン() As System.Windows.Forms.Button
        Get
            Return Me.クライアントForm.btn削除
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ツールチップ() As ToolTip
        Get
            Return Me.クライアントForm.ToolTip1
        End Get
    End Property

    Public Overrides ReadOnly Property 週間データ用_曜日() As String
        Get
            ' Reads the weekday text from the schedule, which must be a c月間スケジュール13_訪問看護.
            With DirectCast(mData.スケジュールデータ, c月間スケジュール13_訪問看護)
                Return .週間データ用_曜日
            End With
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Crate用にスケジュールデータとして後でDB保存できるように型を整えて返してください。
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール( _
        ByVal サービス開始日時 As System.DateTime, _
        ByVal サービス終了日時 As System.DateTime, _
        ByVal jjV2 As cCashJigyosyo) As c請求_基本
        ' Builds a new schedule object of the same kind as the current one. It passes the given
        ' start and end, the office and the user's public-expense list, and takes every add-on
        ' field and the medical schedule from the current data.
        Dim spc63 As c月間スケジュール63_予防訪問看護, spc13 As c月間スケジュール13_訪問看護
        ' A c月間スケジュール63_予防訪問看護 gets its own constructor, without the terminal-care, death-date and
        ' care-coordination fields. If medical processing is on and the medical schedule is
        ' missing, one is created first so the new object never receives Nothing for it.
        If TypeOf mData.スケジュールデータ Is c月間スケジュール63_予防訪問看護 Then
            With DirectCast(mData.スケジュールデータ, c月間スケジュール63_予防訪問看護)
                If Me.Is医療訪問看護処理中 AndAlso ._医療_訪問看護スケジュール Is Nothing Then
                    ._医療_訪問看護スケジュール = New c医療_月間DB_データ
                End If
                spc63 = Nothing
                spc63 = New c月間スケジュール63_予防訪問看護( _
                  fc.ToInt(.サービス種類, False), True, .更新キー _
                , jjV2, Me.mData.請求_利用者情報.公費リスト _
                , サービス開始日時, サービス終了日時 _
                , .資格者区分 _
                , .有無_二人訪問 _
                , .有無_二人訪問_30分未満 _
                , .有無_時間延長 _
                , .有無_緊急時訪問看護 _
                , .特別管理加算区分 _
                , .有無_緊急時夜朝加算 _
                , .指定済み_緊急時訪問加算_FK_事業所 _
                , .指定済み_特別管理加算_FK_事業所 _
                , .指定済み_特別管理加算_区分 _
                , .指定済み_退院時共同指導加算_FK_事業所_1回目 _
                , .指定済み_退院時共同指導加算_サービス種類_1回目 _
                , .摘要_指導加算_指導日_1回目 _
                , .指定済み_退院時共同指導加算_FK_事業所_2回目 _
                , .指定済み_退院時共同指導加算_サービス種類_2回目 _
                , .摘要_指導加算_指導日_2回目 _
                , .対象_XX_サービス提供体制強化 _
                , .Is中山間地域_事業所加算 _
                , .Is中山間地域_利用者加算 _
                , .有無_初回加算 _
                , .有無_一日で２回超 _
                , .有無_強制でリハビリ2超 _
                , 加算_同一建物居住減算 _
                , ._医療_訪問看護スケジュール _
                )
                Return spc63
            End With
        Else
            ' Every other type goes through this branch and must be a c月間スケジュール13_訪問看護, or
            ' DirectCast throws.
            With DirectCast(mData.スケジュールデータ, c月間スケジュール13_訪問看護)
                If Me.Is医療訪問看護処理中 AndAlso ._医療_訪問看護スケジュール Is Nothing Then
                    ._医療_訪問看護スケジュール = New c医療_月間DB_データ
                End If
                spc13 = Nothing
                spc13 = New c月間スケジュール13_訪問看護( _
                      fc.ToInt(.サービス種類, False), True, .更新キー _
                    , jjV2, Me.mData.請求_利用者情報.公費リスト _
                    , サービス開始日時, サービス終了日時 _
                    , .資格者区分 _
                    , .有無_ターミナルケア _
                    , .有無_ターミナルケア加算のみ算定 _
                    , .死亡日 _
                    , .有無_二人訪問 _
                    , .有無_二人訪問_30分未満 _
                    , .有無_時間延長 _
                    , .有無_緊急時訪問看護 _
                    , .特別管理加算区分 _
                    , .有無_緊急時夜朝加算 _
                    , .指定済み_緊急時訪問加算_FK_事業所 _
                    , .指定済み_特別管理加算_FK_事業所 _
                    , .指定済み_特別管理加算_区分 _
                    , .指定済み_退院時共同指導加算_FK_事業所_1回目 _
                    , .指定済み_退院時共同指導加算_サービス種類_1回目 _
                    , .摘要_指導加算_指導日_1回目 _
                    , .指定済み_退院時共同指導加算_FK_事業所_2回目 _
                    , .指定済み_退院時共同指導加算_サービス種類_2回目 _
                    , .摘要_指導加算_指導日_2回目 _
                    , .指定済み_ターミナルケア加算_FK_事業所 _
                    , .対象_XX_サービス提供体制強化 _
                    , .Is中山間地域_事業所加算 _
                    , .Is中山間地域_利用者加算 _
                    , .有無_初回加算 _
                    , .有無_介護連携強化加算 _
                    , .有無_一日で２回超 _
                    , .有無_強制でリハビリ2超 _
                    , 加算_同一建物居住減算 _
                    , .摘要_連携加算_出席日 _
                    , ._医療_訪問看護スケジュール _
                    )
                Return spc13
            End With
        End If
    End Function

    ''' <summary>
    ''' Runs after the base class has read the data. The combo lists must be filled here, before
    ''' 初期表示処理, because 初期表示処理 selects entries with FindStringExact, and a missing entry gives index
    ''' -1, which is no selection.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With Me.クライアントForm
            ' 他のパーツ取得（＝データ読込）の後であって、パソコン担当者（私）の処理の前
            ' ==================================
            InitContorols()
            If データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
                Me.InitControls_週間()
            Else
                .dateカレンダー.Visible = True
            End If

            ' An existing start date-time marks the form as already having a clicked date.
            With CType(Me.mData.スケジュールデータ, c月間スケジュール13_訪問看護)
                If mAdo.isNullDate(.サービス開始_日時) = False Then
                    Me.mIs日付クリック中 = True
                End If
            End With
            ' Turns on the extra specialist and 精神保健福祉士 entries before the lists are built. In
            ' monthly mode the qualifier list gets every entry; in weekly mode it gets only the
            ' nurse-level ones.
            Me.mIs精神科表示する = True
            クライアントForm_Set療養費区分()
            If en.吹き出し_週間or月間.月間 = データ_週間or月間 Then
                クライアントForm_Set資格者区分(en資格者コンボ区分.全員)
            ElseIf en.吹き出し_週間or月間.週間 = データ_週間or月間 Then
                クライアントForm_Set資格者区分(en資格者コンボ区分.正看等と准看のみ)
            End If
            クライアントForm_Set同行者区分(en同行者コンボ区分.精神科)

        End With

        ' 以下、パソコン担当者（私）が初期表示処理を行う（各業務で上書き可能）
        ' ==================================
        Me.初期表示処理()

    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Me.mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        ' 訪問看護　介護と医療　同日算定　チェック
        Dim b As Boolean = False
        ' The shared same-day care/medical check reports a conflict through b, and IsDataOK
        ' returns False whenever b comes back True.
        c吹き出し_月間_13_訪問看護.check訪問看護_介護と医療_同日算定(Me.mData._月間スケジュール_リスト _
                                       , Me.mData.スケジュールデータ _
                                       , mData.スケジュールデータ.日付リスト _
                                       , b)
        Return IIf(b, False, True)
    End Function

    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo,
                               ByRef errItems As List(Of String)) As Boolean
        fc._Assert(iキャッシュ_データ IsNot Nothing, "プロパティ確認：事業所情報がNothing")
        ' errItems is replaced with a new empty list on every call.
        errItems = New List(Of String)

        Dim ok As Boolean = True
        Dim err As String = ""

        With DirectCast(mData.スケジュールデータ, c月間スケジュール13_訪問看護)
            With iキャッシュ_データ
            End With
        End With

        Return ok
    End Function

#Region "Form事前入力 ＆ 初期表示処理"

    ''' <summary>
    ''' Sends nearly every add-on control to クライアントForm_Value_Changed_医療, which dispatches on the
    ''' sender's type and identity. The two fee radio buttons are wired to Click, not
    ''' CheckedChanged, so setting their Checked in code raises nothing; 初期表示処理 therefore calls the
    ''' handler for them itself. This method is overridable and is called from the constructor, so
    ''' an override runs before the derived constructor body.
    ''' </summary>
    Protected Overridable Sub AddHandler_Sub()
        With Me.クライアントForm
            ' The inner TextBox1 of each MyTime control goes to the overridden time handler, not
            ' to the add-on dispatcher.
            AddHandler Me.クライアントForm.time医療_開始時間.TextBox1.TextChanged, AddressOf Me.クライアントForm_XX_時間_TextChanged
            AddHandler Me.クライアントForm.time医療_終了時間.TextBox1.TextChanged, AddressOf Me.クライアントForm_XX_時間_TextChanged

            AddHandler .cmb医療_療養費区分.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed_医療

            AddHandler .cmb医療_夜間早朝深夜加算.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed_医療
            AddHandler .cmb医療_資格者区分.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed_医療

            AddHandler .chk医療_難病複数回訪問加算.CheckedChanged, AddressOf クライアントForm_Value_Changed_医療
            AddHandler .cmb医療_延長時間加算.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed_医療
            AddHandler .chk医療_延長時間加算.CheckedChanged, AddressOf クライアントForm_Value_Changed_医療
            AddHandler .chk医療_緊急訪問看護加算.CheckedChanged, AddressOf クライアントForm_Value_Changed_医療
            AddHandler .chk医療_長時間訪問看護加算.CheckedChanged, AddressOf クライアントForm_Value_Changed_医療
            AddHandler .chk医療_乳幼児_幼児加算.CheckedChanged, AddressOf Me.クライアントForm_Value_Changed_医療
            AddHandler .rdo医療_乳幼児加算.CheckedChanged, AddressOf クライアントForm_Value_Changed_医療
            AddHandler .rdo医療_幼児加算.CheckedChanged, AddressOf クライアントForm_Value_Changed_医療
            AddHandler .chk医療_複数名訪問看護加算.CheckedChanged, AddressOf Me.クライアントForm_Value_Changed_医療
            AddHandler .cmb医療_複数名訪問_同行者区分.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed_医療

            AddHandler .chk医療_退院時共同指導加算.CheckedChanged, AddressOf クライアントForm_Value_Changed_医療
            AddHandler .chk医療_退院時共同指導加算_月２回.CheckedChanged, AddressOf クライアントForm_Value_Changed_医療

            AddHandler .chk医療_特別管理指導加算.CheckedChanged, AddressOf クライアントForm_Value_Changed_医療
            AddHandler .chk医療_退院支援指導加算.CheckedChanged, AddressOf クライアントForm_Value_Changed_医療
            AddHandler .chk医療_在宅患者緊急時カンファレンス加算.CheckedChanged, AddressOf クライアントForm_Value_Changed_医療
            AddHandler .chk医療_体制加算_24時間.CheckedChanged, AddressOf クライアントForm_Value_Changed_医療

            AddHandler .chk医療_特別管理加算.CheckedChanged, AddressOf Me.クライアントForm_Value_Changed_医療
            AddHandler .chk医療_特別管理加算_重.CheckedChanged, AddressOf クライアントForm_Value_Changed_医療

            AddHandler .chk医療_在宅患者連携指導加算.CheckedChanged, AddressOf クライアントForm_Value_Changed_医療


            ' ラジオボタン
            AddHandler .radio医療_情報提供療養費.Click, AddressOf クライアントForm_Value_Changed_医療
            AddHandler .radio医療_ターミナルケア療養費.Click, AddressOf クライアントForm_Value_Changed_医療
            AddHandler .chk管理療養費はすべて２回以上で算定.CheckedChanged, AddressOf クライアントForm_Value_Changed_医療

            ' The two detail buttons open the dialogs that fill the month record, which
            ' InvokeScreen2Data then checks.
            AddHandler .btn医療_死亡の状況.Click, AddressOf Me.クライアントForm_btn死亡の状況_ボタン_Click
            AddHandler .btn医療_情報提供.Click, AddressOf Me.クライアントForm_btn情報提供_ボタン_Click

        End With
    End Sub

    ''' <summary>
    ''' Loads the stored medical schedule into the controls. Each control is first cleared and then
    ''' set from the stored code, so no value from an earlier state is left behind. Because the
    ''' handlers are live, many of these assignments re-enter クライアントForm_Value_Changed_医療, whose
    ''' InvokeScreen2Data call returns at once while the guard is still on.
    ''' </summary>
    Private Sub 初期表示処理()
        ' Places the emergency-visit box right after the end time in the tab order.
        Me.クライアントForm.chk医療_緊急訪問看護加算.TabIndex = Me.クライアントForm.time医療_終了時間.TabIndex + 1

        If Me.Is医療訪問看護処理中 = False Then Exit Sub

        Dim s13 As c月間スケジュール13_訪問看護 = DirectCast(Me.mData.スケジュールデータ, c月間スケジュール13_訪問看護)
        With s13
            ' Information-provision and terminal-care entries carry no visit time. The main start
            ' and end, and both medical copies, are reduced to the start date alone.
            If ._医療_訪問看護スケジュール._療養費区分 = c医療_月間DB_データ.en療養費区分.情報提供療養費 OrElse _
               ._医療_訪問看護スケジュール._療養費区分 = c医療_月間DB_データ.en療養費区分.ターミナルケア療養費 Then
                ' 日付型
                .サービス開始_日時 = fc.d日付関係.西暦YMD_Date(.サービス開始_日時)
                .サービス終了_日時 = .サービス開始_日時
                ._医療_訪問看護スケジュール.サービス開始日時 = .サービス開始_日時
                ._医療_訪問看護スケジュール.サービス終了日時 = .サービス開始_日時
            End If

            ' In the plan tab these four items are only greyed, not disabled, and the month record
            ' is read again.
            If Run.MajorNo = en.タブボタン_番号.予定管理 Then
                Me.m月単位情報 = mData.医療_請求_利用者情報.DB月単位情報_予定
                With Me.クライアントForm
                    .chk医療_緊急訪問看護加算.ForeColor = Color.Gray
                    .radio医療_ターミナルケア療養費.ForeColor = Color.Gray

                    .chk医療_在宅患者緊急時カンファレンス加算.ForeColor = Color.Gray
                    .radio医療_情報提供療養費.ForeColor = Color.Gray
                End With
            Else
                Me.m月単位情報 = mData.医療_請求_利用者情報.DB月単位情報_実績
            End If
            ' Weekly plans cannot hold the month-level items, so the two fee radios, their detail
            ' buttons, the discharge-related boxes and the emergency boxes are greyed and
            ' disabled.
            If en.吹き出し_週間or月間.週間 = Me.データ_週間or月間 Then
                With Me.クライアントForm
                    .radio医療_ターミナルケア療養費.Enabled = False
                    .btn医療_死亡の状況.Enabled = False
                    .radio医療_情報提供療養費.Enabled = False
                    .btn医療_情報提供.Enabled = False
                    .chk医療_退院時共同指導加算.ForeColor = Color.Gray
                    .chk医療_退院時共同指導加算_月２回.ForeColor = Color.Gray
                    .chk医療_特別管理指導加算.ForeColor = Color.Gray
                    .chk医療_退院支援指導加算.ForeColor = Color.Gray
                    .chk医療_退院時共同指導加算.Enabled = False
                    .chk医療_退院時共同指導加算_月２回.Enabled = False
                    .chk医療_特別管理指導加算.Enabled = False
                    .chk医療_退院支援指導加算.Enabled = False

                    .chk医療_緊急訪問看護加算.Enabled = False
                    .chk医療_在宅患者緊急時カンファレンス加算.Enabled = False

                End With
            End If
            ' Reads the office settings once. The 24-hour system, special-management and
            ' emergency-visit values decide below which add-ons may be enabled. With no office
            ' key, jjV2 stays Nothing and the three strings keep their initial values.
            Dim jigyosyoFK As String = DirectCast(mData.スケジュールデータ, c月間スケジュール13_訪問看護).FK_事業所
            Dim tgtAdd24 As String = "", tgtTokubetsu As String = "  ", tgtAddCSV As String = ""
            Dim jjV2 As cCashJigyosyo = Nothing
            If "" <> jigyosyoFK Then
                jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(jigyosyoFK)
                tgtAdd24 = jjV2.詳細_訪問看護_医療_24時間_対応連絡_体制加算
                tgtTokubetsu = jjV2.詳細_訪問看護_医療_特別管理加算
                tgtAddCSV = jjV2.詳細_訪問看護_医療_緊急時訪問看護加算
            End If
            With Me.クライアントForm

                ' The fee combo is matched on each item's 内部キー, an enum name set in
                ' クライアントForm_Set療養費区分, against the second dot-separated part of 療養費区分. That string
                ' must therefore contain a dot, or the (1) index throws. Unspecified, information
                ' and terminal entries leave the combo empty, because the radio buttons show those
                ' kinds.
                .cmb医療_療養費区分.SelectedIndex = -1
                If s13._医療_訪問看護スケジュール._療養費区分 <> c医療_月間DB_データ.en療養費区分.未指定 AndAlso _
                   s13._医療_訪問看護スケジュール._療養費区分 <> c医療_月間DB_データ.en療養費区分.情報提供療養費 AndAlso _
                   s13._医療_訪問看護スケジュール._療養費区分 <> c医療_月間DB_データ.en療養費区分.ターミナルケア療養費 Then
                    For Each cd As cComboData In Me.クライアントForm.cmb医療_療養費区分.Items
                        If cd.内部キー = Split(s13._医療_訪問看護スケジュール.療養費区分, ".")(1) Then
                            .cmb医療_療養費区分.SelectedItem = cd
                        End If
                    Next
                End If


                ' Each one-character stored code maps to one combo label. FindStringExact returns
                ' -1 for a label that is not in the current list, which leaves nothing selected.
                .cmb医療_資格者区分.SelectedItem = Nothing
                If "" <> s13._医療_訪問看護スケジュール.資格者区分 Then
                    If "正" = s13._医療_訪問看護スケジュール.資格者区分 Then
                        .cmb医療_資格者区分.SelectedIndex = .cmb医療_資格者区分.FindStringExact("正看護師等")
                    ElseIf "理" = s13._医療_訪問看護スケジュール.資格者区分 Then
                        .cmb医療_資格者区分.SelectedIndex = .cmb医療_資格者区分.FindStringExact("理学療法士等")
                    ElseIf "作" = s13._医療_訪問看護スケジュール.資格者区分 Then
                        .cmb医療_資格者区分.SelectedIndex = .cmb医療_資格者区分.FindStringExact("作業療法士")
                    ElseIf "准" = s13._医療_訪問看護スケジュール.資格者区分 Then
                        .cmb医療_資格者区分.SelectedIndex = .cmb医療_資格者区分.FindStringExact("准看護師")
                    ElseIf "が" = s13._医療_訪問看護スケジュール.資格者区分 Then
                        .cmb医療_資格者区分.SelectedIndex = .cmb医療_資格者区分.FindStringExact("がん緩和ケア専門看護師")
                    ElseIf "褥" = s13._医療_訪問看護スケジュール.資格者区分 Then
                        .cmb医療_資格者区分.SelectedIndex = .cmb医療_資格者区分.FindStringExact("褥瘡ケア専門看護師")
                    End If
                Else
                    ' With no stored qualifier, the three kinds that offer no qualifier choice (Ⅲ,
                    ' 精神Ⅱ, 精神Ⅳ) still show 正看護師等.
                    If c医療_月間DB_データ.en療養費区分.療養費Ⅲ = s13._医療_訪問看護スケジュール._療養費区分 OrElse _
                       c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ = s13._医療_訪問看護スケジュール._療養費区分 OrElse _
                       c医療_月間DB_データ.en療養費区分.精神療養費Ⅳ = s13._医療_訪問看護スケジュール._療養費区分 Then
                        .cmb医療_資格者区分.SelectedIndex = .cmb医療_資格者区分.FindStringExact("正看護師等")
                    End If
                End If

                .cmb医療_夜間早朝深夜加算.SelectedItem = Nothing
                ' If both flags are stored, 夜間早朝加算 wins over 深夜加算.
                If s13._医療_訪問看護スケジュール.夜間早朝加算 Then
                    .cmb医療_夜間早朝深夜加算.SelectedIndex = .cmb医療_夜間早朝深夜加算.FindStringExact("夜間・早朝")
                ElseIf s13._医療_訪問看護スケジュール.深夜加算 Then
                    .cmb医療_夜間早朝深夜加算.SelectedIndex = .cmb医療_夜間早朝深夜加算.FindStringExact("深夜")
                End If

                .chk医療_在宅患者緊急時カンファレンス加算.Checked = False
                If s13._医療_訪問看護スケジュール.在宅患者緊急時カンファレンス加算 = True Then
                    .chk医療_在宅患者緊急時カンファレンス加算.Checked = True
                End If

                .chk医療_退院支援指導加算.Checked = False
                If s13._医療_訪問看護スケジュール.退院支援指導加算 = True Then
                    .chk医療_退院支援指導加算.Checked = True
                End If

                ' 退院時共同指導加算 is stored as a code: 2 means once and 3 means twice a month (the 月２回
                ' box). A value that is not above 1 after fc.ToInt leaves both boxes clear.
                ' 特別管理指導加算 is shown checked and enabled only under a discharge code above 1.
                .chk医療_退院時共同指導加算.Checked = False
                .chk医療_退院時共同指導加算_月２回.Checked = False
                .chk医療_退院時共同指導加算_月２回.Enabled = False
                .chk医療_特別管理指導加算.Checked = False
                .chk医療_特別管理指導加算.Enabled = False
                If 1 < fc.ToInt(s13._医療_訪問看護スケジュール.退院時共同指導加算, False) Then
                    Select Case s13._医療_訪問看護スケジュール.退院時共同指導加算
                        Case "2"
                            .chk医療_退院時共同指導加算.Checked = True
                        Case "3"
                            .chk医療_退院時共同指導加算.Checked = True
                            .chk医療_退院時共同指導加算_月２回.Checked = True
                        Case Else
                            .chk医療_退院時共同指導加算_月２回.Enabled = False
                    End Select
                    If s13._医療_訪問看護スケジュール.特別管理指導加算 = True Then
                        .chk医療_特別管理指導加算.Checked = True
                        .chk医療_特別管理指導加算.Enabled = True
                    End If
                End If

                ' The stored code sets both the 複数名 box and the companion entry. An unknown
                ' non-empty code clears the box, selects index 0 and disables the combo. An empty
                ' code leaves both untouched.
                If "" <> s13._医療_訪問看護スケジュール.複数名訪問看護加算 Then

                    If "正" = s13._医療_訪問看護スケジュール.複数名訪問看護加算 Then
                        .chk医療_複数名訪問看護加算.Checked = True
                        .cmb医療_複数名訪問_同行者区分.SelectedIndex = .cmb医療_複数名訪問_同行者区分.FindStringExact("正看護師等")

                    ElseIf "理" = s13._医療_訪問看護スケジュール.複数名訪問看護加算 Then
                        .chk医療_複数名訪問看護加算.Checked = True
                        .cmb医療_複数名訪問_同行者区分.SelectedIndex = .cmb医療_複数名訪問_同行者区分.FindStringExact("理学療法士等")

                    ElseIf "作" = s13._医療_訪問看護スケジュール.複数名訪問看護加算 Then
                        .chk医療_複数名訪問看護加算.Checked = True
                        .cmb医療_複数名訪問_同行者区分.SelectedIndex = .cmb医療_複数名訪問_同行者区分.FindStringExact("作業療法士")

                    ElseIf "准" = s13._医療_訪問看護スケジュール.複数名訪問看護加算 Then
                        .chk医療_複数名訪問看護加算.Checked = True
                        .cmb医療_複数名訪問_同行者区分.SelectedIndex = .cmb医療_複数名訪問_同行者区分.FindStringExact("准看護師")

                    ElseIf "補" = s13._医療_訪問看護スケジュール.複数名訪問看護加算 Then
                        .chk医療_複数名訪問看護加算.Checked = True
                        .cmb医療_複数名訪問_同行者区分.SelectedIndex = .cmb医療_複数名訪問_同行者区分.FindStringExact("看護補助者")

                    ElseIf "精" = s13._医療_訪問看護スケジュール.複数名訪問看護加算 Then
                        .chk医療_複数名訪問看護加算.Checked = True
                        .cmb医療_複数名訪問_同行者区分.SelectedIndex = .cmb医療_複数名訪問_同行者区分.FindStringExact("精神保健福祉士")
                    Else
                        .chk医療_複数名訪問看護加算.Checked = False
                        .cmb医療_複数名訪問_同行者区分.SelectedIndex = 0
                        .cmb医療_複数名訪問_同行者区分.Enabled = False
                    End If
                End If

                .chk医療_長時間訪問看護加算.Checked = False
                If s13._医療_訪問看護スケジュール.長時間訪問看護加算 = True Then
                    .chk医療_長時間訪問看護加算.Checked = True
                End If

                .chk医療_緊急訪問看護加算.Checked = False
                ' The emergency box can only be checked when the office's emergency setting
                ' converts to 2; the stored flag then decides. Otherwise the box is disabled and
                ' stays clear.
                If 2 = fc.ToInt(tgtAddCSV, False) Then
                    .chk医療_体制加算_24時間.Enabled = True
                    If s13._医療_訪問看護スケジュール.緊急訪問看護加算 = True Then
                        .chk医療_緊急訪問看護加算.Checked = True
                    End If
                Else
                    .chk医療_緊急訪問看護加算.Enabled = False
                    .chk医療_体制加算_24時間.Enabled = False
                End If

                ' A stored extension is shown by selecting the text value & 時間, so the combo items
                ' are plain strings of that form. InvokeScreen2Data reads the same text back
                ' through CStr.
                If "" <> s13._医療_訪問看護スケジュール.延長時間加算 Then
                    Me.クライアントForm.cmb医療_延長時間加算.SelectedItem = s13._医療_訪問看護スケジュール.延長時間加算 & "時間"
                    .chk医療_延長時間加算.Checked = True
                Else
                    .cmb医療_延長時間加算.Enabled = False
                    .chk医療_延長時間加算.Checked = False
                End If


                .chk医療_難病複数回訪問加算.Checked = False
                If s13._医療_訪問看護スケジュール.難病複数回訪問加算 = True Then
                    .chk医療_難病複数回訪問加算.Checked = True
                End If

                ' The infant/child box is never left enabled here. A stored 乳幼児加算 or 幼児加算 checks
                ' it and its radio; otherwise everything is cleared and the radio panel is
                ' disabled. s_Set乳幼児幼児加算 later sets these from the user's age.
                .chk医療_乳幼児_幼児加算.Enabled = False
                If s13._医療_訪問看護スケジュール.乳幼児加算 = True Then
                    .chk医療_乳幼児_幼児加算.Checked = True
                    .chk医療_乳幼児_幼児加算.Enabled = False
                    .rdo医療_乳幼児加算.Checked = True
                    .pnl医療_乳幼児_幼児加算.BringToFront()

                ElseIf s13._医療_訪問看護スケジュール.幼児加算 = True Then
                    .chk医療_乳幼児_幼児加算.Checked = True
                    .chk医療_乳幼児_幼児加算.Enabled = False
                    .rdo医療_幼児加算.Checked = True
                    .pnl医療_乳幼児_幼児加算.BringToFront()
                Else
                    .chk医療_乳幼児_幼児加算.Checked = False
                    .rdo医療_幼児加算.Checked = False
                    .rdo医療_乳幼児加算.Checked = False
                    .pnl医療_乳幼児_幼児加算.Enabled = False
                End If

                ' The 24-hour box is enabled when the office setting is 2 or 3, and checked when
                ' the stored value is 2 or 3. This replaces the enabled state set in the emergency
                ' step above, and the label shows the office setting as it is.
                .chk医療_体制加算_24時間.Enabled = False
                If 2 = fc.ToInt(tgtAdd24, False) Or 3 = fc.ToInt(tgtAdd24, False) Then .chk医療_体制加算_24時間.Enabled = True
                .chk医療_体制加算_24時間.Checked = False
                If 2 = fc.ToInt(s13._医療_訪問看護スケジュール.体制加算_２４時間, False) OrElse 3 = fc.ToInt(s13._医療_訪問看護スケジュール.体制加算_２４時間, False) Then
                    .chk医療_体制加算_24時間.Checked = True
                End If
                .lbl医療_体制加算_24時間.Text = tgtAdd24


                .chk医療_特別管理加算.Checked = False
                .chk医療_特別管理加算_重.Checked = False


                ' Uses the same codes that InvokeScreen2Data writes: 2 checks only the main box, 3
                ' checks both, and 0 or 1 leaves 重 disabled. An office setting other than 2
                ' disables both boxes.
                If 2 = fc.ToInt(tgtTokubetsu, False) Then
                    .chk医療_特別管理加算.Enabled = True
                    .chk医療_特別管理加算_重.Enabled = True
                    Select Case fc.ToInt(s13._医療_訪問看護スケジュール.特別管理加算, False)
                        Case 2
                            .chk医療_特別管理加算.Checked = True
                        Case 3
                            .chk医療_特別管理加算.Checked = True
                            .chk医療_特別管理加算_重.Checked = True
                        Case Else
                            ' 0,1
                            .chk医療_特別管理加算_重.Enabled = False
                    End Select
                Else
                    .chk医療_特別管理加算.Enabled = False
                    .chk医療_特別管理加算_重.Enabled = False
                End If

                ' The month-level flag comes from the month record, not from the schedule row.
                .chk管理療養費はすべて２回以上で算定.Checked = Me.m月単位情報.is訪問看護管理療養費をすべて２回以上で算定

                .chk医療_在宅患者連携指導加算.Checked = False
                If s13._医療_訪問看護スケジュール.在宅患者連携指導加算 = True Then
                    .chk医療_在宅患者連携指導加算.Checked = True
                End If

                .radio医療_情報提供療養費.Checked = False
                If s13._医療_訪問看護スケジュール._療養費区分 = c医療_月間DB_データ.en療養費区分.情報提供療養費 Then
                    .radio医療_情報提供療養費.Checked = True
                End If
                .radio医療_ターミナルケア療養費.Checked = False
                If s13._医療_訪問看護スケジュール._療養費区分 = c医療_月間DB_データ.en療養費区分.ターミナルケア療養費 Then
                    .radio医療_ターミナルケア療養費.Checked = True
                End If

                ' Applies the panel state for whichever fee radio is checked. If neither is
                ' checked, the other controls keep the states set above.
                If .radio医療_情報提供療養費.Checked = True Then
                    Me.setEnableターミナルケアまたは情報提供関連(.radio医療_情報提供療養費)
                ElseIf .radio医療_ターミナルケア療養費.Checked Then
                    Me.setEnableターミナルケアまたは情報提供関連(.radio医療_ターミナルケア療養費)
                End If

                ' Replays the change handler for the loaded selections so that enable states and
                ' derived add-ons match them. For the radios this is the only way, since they are
                ' wired to Click.
                If .cmb医療_療養費区分.SelectedIndex <> -1 Then
                    クライアントForm_Value_Changed_医療(.cmb医療_療養費区分, Nothing)
                End If
                If .radio医療_情報提供療養費.Checked Then
                    クライアントForm_Value_Changed_医療(.radio医療_情報提供療養費, Nothing)
                End If
                If .radio医療_ターミナルケア療養費.Checked Then
                    クライアントForm_Value_Changed_医療(.radio医療_ターミナルケア療養費, Nothing)
                End If

                ' The last steps run in this order: the derived hook, the common initial display
                ' with the provision-sheet days, then the guard is cleared so that
                ' InvokeScreen2Data runs once in full to write the loaded state back and compute
                ' units.
                Me.extract初期表示処理(jjV2)
                ' -------------------------------
                ' 他のパーツ取得（＝データ読込）の後であって、パソコン担当者（私）の処理の後
                Me.初期表示_共通(Me.m提供票日付リスト)
                ' -------------------------------
                Me.mIsScreen2Dataの処理中 = False
                Me.InvokeScreen2Data()
            End With
        End With

    End Sub
    ''' <summary>
    ''' Sets the time-based add-ons from the visit length and the start and end times. Callers in
    ''' this class pass no arguments, so the in-progress times are used. A passed time that
    ''' mAdo.isNullDate treats as not null replaces them after 時間HM conversion. Because it changes
    ''' check boxes and combos, InvokeScreen2Data calls it with Is医療訪問看護処理中 off.
    ''' </summary>
    Private Sub s_Set夜間早朝深夜加算(Optional ByVal iBeginTime As DateTime = Nothing, Optional ByVal iEndTime As DateTime = Nothing)
        Dim selectBegin As DateTime = Me._入力中_開始時間
        Dim selectEnd As DateTime = Me._入力中_終了時間
        If mAdo.isNullDate(iBeginTime) = False Then
            selectBegin = fc.d日付関係.時間HM(iBeginTime, False)
        End If
        If mAdo.isNullDate(iEndTime) = False Then
            selectEnd = fc.d日付関係.時間HM(iEndTime, False)
        End If
        Dim minutesInterval As Integer
        With Me.クライアントForm

            '-----------------------------------------------------------------
            ' 加算の記憶
            '------------------------------------------------------------------
            minutesInterval = DateDiff(DateInterval.Minute, selectBegin, selectEnd)
            ' An end before the start counts as crossing midnight: 23:00 to 01:00 gives −1320
            ' minutes, and adding 1440 gives 120.
            If minutesInterval < 0 Then minutesInterval += 1440

            ' For 精神療養費Ⅱ, a visit over 180 minutes checks the extension box. The combo index is
            ' the whole hours rounded up minus 3, kept within 0 to 5: 180 min gives 3−3=0, 200 min
            ' gives 4−3=1, and 500 min gives 9−3=6, capped at 5. Night add-ons do not apply, so
            ' that combo is set to 0 and disabled.
            If c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ = Me.selected療養費区分 Then
                If minutesInterval <= 180 Then
                    Me.クライアントForm.chk医療_延長時間加算.Checked = False
                Else
                    Me.クライアントForm.chk医療_延長時間加算.Checked = True
                End If
                Me.クライアントForm.cmb医療_延長時間加算.Enabled = True
                Me.クライアントForm.cmb医療_延長時間加算.SelectedIndex = Math.Max(0, Math.Min(5, CInt(Fix((minutesInterval + 59) / 60)) - 3))
                .cmb医療_夜間早朝深夜加算.SelectedIndex = 0
                .cmb医療_夜間早朝深夜加算.Enabled = False
            Else
                '療養費Ⅰ療養費Ⅱ
                If c医療_月間DB_データ.en療養費区分.療養費Ⅰ = Me.selected療養費区分 OrElse _
                   c医療_月間DB_データ.en療養費区分.療養費Ⅱ = Me.selected療養費区分 OrElse _
                   c医療_月間DB_データ.en療養費区分.精神療養費Ⅰ = Me.selected療養費区分 OrElse _
                   c医療_月間DB_データ.en療養費区分.精神療養費Ⅲ = Me.selected療養費区分 Then

                    ' A specialist-nurse qualifier gets no night add-on, so the night combo is
                    ' cleared to -1.
                    If Not .cmb医療_資格者区分.SelectedIndex = -1 AndAlso _
                       (.cmb医療_資格者区分.SelectedItem.ToString = "がん緩和ケア専門看護師" OrElse _
                        .cmb医療_資格者区分.SelectedItem.ToString = "褥瘡ケア専門看護師") Then
                        .cmb医療_夜間早朝深夜加算.SelectedIndex = -1
                    Else
                        ' Otherwise the index starts at 0 and the times are compared with fixed
                        ' DateTime tick values. The 深夜 test runs first, so a visit that meets both
                        ' tests gets index 2. The 夜間・早朝 test alone gives index 1, and neither
                        ' leaves 0.
                        .cmb医療_夜間早朝深夜加算.SelectedIndex = 0
                        If (selectBegin < New Date(216000000000) OrElse _
                                selectBegin > New Date(792000000000)) OrElse _
                            (selectEnd < New Date(216000000000) OrElse _
                                selectEnd > New Date(792000000000)) Then
                            ' 深夜加算
                            .cmb医療_夜間早朝深夜加算.SelectedIndex = 2
                        ElseIf (New Date(216000000000) <= selectBegin AndAlso _
                                    selectBegin < New Date(288000000000)) OrElse _
                                (New Date(648000000000) < selectEnd AndAlso _
                                    selectEnd <= New Date(792000000000)) Then
                            ' 夜間・早朝加算
                            .cmb医療_夜間早朝深夜加算.SelectedIndex = 1
                        End If
                    End If
                    ' For 精神療養費Ⅰ and Ⅲ, a visit of 30 minutes or less cannot take the multi-person
                    ' add-on, so the box and the companion combo are cleared and disabled. A
                    ' longer visit only re-enables the box and leaves its check as it was.
                    If c医療_月間DB_データ.en療養費区分.精神療養費Ⅰ = Me.selected療養費区分 OrElse _
                       c医療_月間DB_データ.en療養費区分.精神療養費Ⅲ = Me.selected療養費区分 Then
                        If minutesInterval <= 30 Then
                            .chk医療_複数名訪問看護加算.Checked = False
                            .chk医療_複数名訪問看護加算.Enabled = False
                            .cmb医療_複数名訪問_同行者区分.SelectedIndex = -1
                            .cmb医療_複数名訪問_同行者区分.Enabled = False
                        Else
                            .chk医療_複数名訪問看護加算.Enabled = True
                        End If
                    End If
                    ' For all four kinds the long-visit box follows the length. At 90 minutes or
                    ' less it is cleared and disabled; above that it is checked and enabled. For
                    ' example, 60 minutes turns it off and 120 turns it on.
                    If minutesInterval <= 90 Then
                        Me.クライアントForm.chk医療_長時間訪問看護加算.Checked = False
                        Me.クライアントForm.chk医療_長時間訪問看護加算.Enabled = False
                    Else
                        Me.クライアントForm.chk医療_長時間訪問看護加算.Checked = True
                        Me.クライアントForm.chk医療_長時間訪問看護加算.Enabled = True
                    End If

                Else
                    ' Any other kind, including unspecified, gets night index 0 with the combo
                    ' disabled.
                    .cmb医療_夜間早朝深夜加算.SelectedIndex = 0
                    .cmb医療_夜間早朝深夜加算.Enabled = False

                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' 乳幼児・幼児を自動セットする
    ''' </summary>
    ''' <remarks></remarks>
    Private Function s_Set乳幼児幼児加算() As Boolean

        ' Age is taken at the in-progress start date. Only 療養費Ⅰ or Ⅱ with one of the four regular
        ' qualifiers qualifies: under 3 selects 乳幼児加算, 3 to 5 selects 幼児加算, and 6 or over clears
        ' the box. Age 4, for example, checks the box with 幼児加算. The box is then disabled so the
        ' user cannot change it, and any other kind or qualifier clears and disables the whole
        ' group.
        With Me.クライアントForm
            Dim y As Integer = fc.d日付関係.年齢(請求_利用者情報().生年月日, Me._入力中_開始日付)
            Dim minutesInterval As Long = DateDiff(DateInterval.Minute, Me._入力中_開始時間, Me._入力中_開始日付)

            If (Me.selected療養費区分 = c医療_月間DB_データ.en療養費区分.療養費Ⅰ OrElse _
               Me.selected療養費区分 = c医療_月間DB_データ.en療養費区分.療養費Ⅱ) AndAlso _
               (.cmb医療_資格者区分.SelectedIndex = .cmb医療_資格者区分.FindStringExact("正看護師等") OrElse _
                .cmb医療_資格者区分.SelectedIndex = .cmb医療_資格者区分.FindStringExact("理学療法士等") OrElse _
                .cmb医療_資格者区分.SelectedIndex = .cmb医療_資格者区分.FindStringExact("作業療法士") OrElse _
                .cmb医療_資格者区分.SelectedIndex = .cmb医療_資格者区分.FindStringExact("准看護師")) Then

                If y < 3 Then
                    .chk医療_乳幼児_幼児加算.Checked = True
                    .rdo医療_乳幼児加算.Checked = True

                ElseIf y < 6 Then
                    .chk医療_乳幼児_幼児加算.Checked = True
                    .rdo医療_幼児加算.Checked = True
                Else
                    .chk医療_乳幼児_幼児加算.Checked = False
                End If
                .chk医療_乳幼児_幼児加算.Enabled = False

            Else
                Me.s_SetDisableAll幼児乳幼児()
            End If
        End With

    End Function

    ''' <summary>
    ''' OK-Data： 画面 入力データ Check: Screen2Data 
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function InvokeScreen2Data() As Boolean

        ' Returns True at once while it is already running or while the initial load is in
        ' progress. The change handler calls it after every change, and its own control writes
        ' would otherwise start it again.
        If Me.mIsScreen2Dataの処理中 = True Then Return True
        Me.mIsScreen2Dataの処理中 = True

        MyBase.InvokeScreen2Data()

        ' Time-based add-ons are recomputed only when this call comes from a time edit and both
        ' times are set. The change handler is switched off meanwhile, so the automatic settings
        ' are not treated as user changes.
        If Me.mIs時間入力中 Then
            If mAdo.isNullDate(Me._入力中_開始時間) = False AndAlso mAdo.isNullDate(Me._入力中_終了時間) = False Then
                ' 時間が入った＋開始・終了両方がnullでない時
                Me.Is医療訪問看護処理中 = False
                Me.s_Set夜間早朝深夜加算()
                Me.Is医療訪問看護処理中 = True
            End If
        End If
        ' The infant/child add-on is recomputed on every call that has a start date, also with the
        ' handler switched off.
        If mAdo.isNullDate(Me._入力中_開始日付) = False Then
            Me.Is医療訪問看護処理中 = False
            Me.s_Set乳幼児幼児加算()
            Me.Is医療訪問看護処理中 = True
        End If

        ' These locals hold the codes collected from the controls. Each starts as unspecified or
        ' empty, and that is what gets stored for anything not selected.
        Dim y_療養費区分 As c医療_月間DB_データ.en療養費区分 = c医療_月間DB_データ.en療養費区分.未指定
        Dim y_yousiki_資格者区分 As String = "", y_yousiki_複数名訪問看護加算 As String = ""
        Dim y_yousiki_退院時共同指導加算 As String = ""
        Dim y_yousiki_緊急訪問看護加算 As Boolean = False, y_yousiki_長時間訪問看護加算 As Boolean = False
        Dim y_yousiki_延長時間加算 As String = ""
        Dim y_yousiki_夜間早朝加算 As Boolean = False
        Dim y_yousiki_幼児加算 As Boolean = False, y_yousiki_乳幼児加算 As Boolean = False
        Dim y_yousiki_難病複数回訪問加算 As Boolean = False
        Dim y_yousiki_時間延長時間 As String = ""
        Dim y_yousiki_在宅患者緊急時カンファレンス加算 As Boolean = False
        Dim y_yousiki_深夜加算 As Boolean = False
        Dim y_yousiki_退院時共同指導加算_特別管理指導加算 As Boolean = False
        Dim y_yousiki_退院支援指導加算 As Boolean = False

        With Me.クライアントForm

            ' OK is disabled at this point, and nothing later in this method turns it back on.
            Me.クライアントForm.btnOK.Enabled = False

            ' The fee kind is taken from the information radio first, then the terminal radio,
            ' then the combo; an empty combo means unspecified. The combo case reads the raw
            ' field, so the ３人以上 kinds are kept and not collapsed as selected療養費区分 would collapse
            ' them.
            If .radio医療_情報提供療養費.Checked Then
                y_療養費区分 = c医療_月間DB_データ.en療養費区分.情報提供療養費
            ElseIf .radio医療_ターミナルケア療養費.Checked Then
                y_療養費区分 = c医療_月間DB_データ.en療養費区分.ターミナルケア療養費
            ElseIf -1 = Me.クライアントForm.cmb医療_療養費区分.SelectedIndex Then
                y_療養費区分 = c医療_月間DB_データ.en療養費区分.未指定
            Else
                y_療養費区分 = Me._selected療養費区分
            End If
            ' Maps labels back to codes, the reverse of 初期表示処理. A label with no match, such as the
            ' blank entry, leaves the code empty.
            If .cmb医療_資格者区分.SelectedIndex <> -1 Then
                If .cmb医療_資格者区分.SelectedItem.ToString = "正看護師等" Then y_yousiki_資格者区分 = "正"
                If .cmb医療_資格者区分.SelectedItem.ToString = "理学療法士等" Then y_yousiki_資格者区分 = "理"
                If .cmb医療_資格者区分.SelectedItem.ToString = "作業療法士" Then y_yousiki_資格者区分 = "作"
                If .cmb医療_資格者区分.SelectedItem.ToString = "准看護師" Then y_yousiki_資格者区分 = "准"
                If .cmb医療_資格者区分.SelectedItem.ToString = "がん緩和ケア専門看護師" Then y_yousiki_資格者区分 = "が"
                If .cmb医療_資格者区分.SelectedItem.ToString = "褥瘡ケア専門看護師" Then y_yousiki_資格者区分 = "褥"
            End If

            y_yousiki_在宅患者緊急時カンファレンス加算 = .chk医療_在宅患者緊急時カンファレンス加算.Checked
            y_yousiki_退院支援指導加算 = .chk医療_退院支援指導加算.Checked
            ' The discharge code is 3 with the twice-a-month box, 2 without it, and empty when the
            ' main box is clear. The dependent boxes are enabled or disabled here too, and
            ' 特別管理指導加算 counts only while the main box is checked.
            If .chk医療_退院時共同指導加算.Checked Then
                .chk医療_退院時共同指導加算_月２回.Enabled = True
                If .chk医療_退院時共同指導加算_月２回.Checked Then
                    y_yousiki_退院時共同指導加算 = "3"
                Else
                    y_yousiki_退院時共同指導加算 = "2"
                End If
                .chk医療_特別管理指導加算.Enabled = True
                If .chk医療_特別管理指導加算.Checked Then
                    y_yousiki_退院時共同指導加算_特別管理指導加算 = True
                End If
            Else
                y_yousiki_退院時共同指導加算 = ""
                .chk医療_退院時共同指導加算_月２回.Enabled = False
                .chk医療_特別管理指導加算.Enabled = False
            End If
            ' The companion code is read only when the multi-person box is checked and an entry is
            ' selected. A checked box with no code triggers the error set further down.
            If .chk医療_複数名訪問看護加算.Checked Then
                If Not -1 = .cmb医療_複数名訪問_同行者区分.SelectedIndex Then
                    If .cmb医療_複数名訪問_同行者区分.SelectedItem.ToString = "正看護師等" Then y_yousiki_複数名訪問看護加算 = "正"
                    If .cmb医療_複数名訪問_同行者区分.SelectedItem.ToString = "理学療法士等" Then y_yousiki_複数名訪問看護加算 = "理"
                    If .cmb医療_複数名訪問_同行者区分.SelectedItem.ToString = "作業療法士" Then y_yousiki_複数名訪問看護加算 = "作"
                    If .cmb医療_複数名訪問_同行者区分.SelectedItem.ToString = "准看護師" Then y_yousiki_複数名訪問看護加算 = "准"
                    If .cmb医療_複数名訪問_同行者区分.SelectedItem.ToString = "看護補助者" Then y_yousiki_複数名訪問看護加算 = "補"
                    If .cmb医療_複数名訪問_同行者区分.SelectedItem.ToString = "精神保健福祉士" Then y_yousiki_複数名訪問看護加算 = "精"
                End If
            End If
            ' The two locals take the opposite radios, and the store step assigns them crosswise
            ' again. As a result .乳幼児加算 ends up holding the 乳幼児 radio's state and .幼児加算 the 幼児
            ' radio's.
            If .chk医療_乳幼児_幼児加算.Checked Then
                y_yousiki_幼児加算 = .rdo医療_乳幼児加算.Checked
                y_yousiki_乳幼児加算 = .rdo医療_幼児加算.Checked
            End If
            y_yousiki_長時間訪問看護加算 = .chk医療_長時間訪問看護加算.Checked
            y_yousiki_緊急訪問看護加算 = .chk医療_緊急訪問看護加算.Checked
            ' Stores fc.ToInt of the selected text, such as 2時間, in a string. Nothing is stored
            ' while the box is clear.
            If .chk医療_延長時間加算.Checked Then
                y_yousiki_時間延長時間 = fc.ToInt(CStr(.cmb医療_延長時間加算.SelectedItem), False)
            End If

            y_yousiki_難病複数回訪問加算 = .chk医療_難病複数回訪問加算.Checked

            If Not .cmb医療_夜間早朝深夜加算.SelectedIndex = -1 Then
                If .cmb医療_夜間早朝深夜加算.SelectedItem.ToString = "夜間・早朝" Then y_yousiki_夜間早朝加算 = True
                If .cmb医療_夜間早朝深夜加算.SelectedItem.ToString = "深夜" Then y_yousiki_深夜加算 = True
            End If
        End With


        ' Start and end are synchronised in both directions: when the main schedule's time is null
        ' it takes the medical one, and otherwise the medical one takes the main one.
        With DirectCast(mData.スケジュールデータ, c月間スケジュール13_訪問看護)._医療_訪問看護スケジュール

            ' スケジュール格納
            ._療養費区分 = y_療養費区分
            If mAdo.isNullDate(Me.mData.スケジュールデータ.サービス開始_日時) Then
                Me.mData.スケジュールデータ.サービス開始_日時 = .サービス開始日時
            Else
                .サービス開始日時 = Me.mData.スケジュールデータ.サービス開始_日時
            End If
            If mAdo.isNullDate(Me.mData.スケジュールデータ.サービス終了_日時) Then
                Me.mData.スケジュールデータ.サービス終了_日時 = .サービス終了日時
            Else
                .サービス終了日時 = Me.mData.スケジュールデータ.サービス終了_日時
            End If
            ' Information and terminal fees are tied to the first selected calendar day only (with
            ' days 5 and 12 selected, day 5), at fixed clock times that differ between the two
            ' kinds. Each value is written through the With alias and again through the full path.
            If y_療養費区分 = c医療_月間DB_データ.en療養費区分.情報提供療養費 Then
                Dim d相談日 As Integer = 1
                For d相談日 = 1 To 31
                    If Me.クライアントForm.dateカレンダー._My選択日リスト(d相談日) Then
                        .サービス開始日時 = fc.d日付関係.西暦YMD(fc.d日付関係.西暦YMD_Date日指定(Me.クライアントForm.dateカレンダー._Myデフォルト年月, d相談日)) & " 00:41"
                        DirectCast(Me.mData.スケジュールデータ, c月間スケジュール13_訪問看護)._医療_訪問看護スケジュール.サービス開始日時 = .サービス開始日時
                        .サービス終了日時 = fc.d日付関係.西暦YMD(.サービス開始日時) & " 01:29"
                        DirectCast(Me.mData.スケジュールデータ, c月間スケジュール13_訪問看護)._医療_訪問看護スケジュール.サービス終了日時 = .サービス終了日時

                        Exit For
                    End If
                Next
            ElseIf y_療養費区分 = c医療_月間DB_データ.en療養費区分.ターミナルケア療養費 Then
                Dim d相談日 As Integer = 1
                For d相談日 = 1 To 31
                    If Me.クライアントForm.dateカレンダー._My選択日リスト(d相談日) Then
                        .サービス開始日時 = fc.d日付関係.西暦YMD(fc.d日付関係.西暦YMD_Date日指定(Me.クライアントForm.dateカレンダー._Myデフォルト年月, d相談日)) & " 00:53"
                        DirectCast(Me.mData.スケジュールデータ, c月間スケジュール13_訪問看護)._医療_訪問看護スケジュール.サービス開始日時 = .サービス開始日時
                        .サービス終了日時 = fc.d日付関係.西暦YMD(.サービス開始日時) & " 01:38"
                        DirectCast(Me.mData.スケジュールデータ, c月間スケジュール13_訪問看護)._医療_訪問看護スケジュール.サービス終了日時 = .サービス終了日時

                        Exit For
                    End If
                Next
            End If

            .資格者区分 = y_yousiki_資格者区分
            .在宅患者緊急時カンファレンス加算 = y_yousiki_在宅患者緊急時カンファレンス加算
            .退院支援指導加算 = y_yousiki_退院支援指導加算
            .退院時共同指導加算 = y_yousiki_退院時共同指導加算
            .複数名訪問看護加算 = y_yousiki_複数名訪問看護加算
            .長時間訪問看護加算 = y_yousiki_長時間訪問看護加算
            .緊急訪問看護加算 = y_yousiki_緊急訪問看護加算
            .延長時間加算 = y_yousiki_時間延長時間
            .難病複数回訪問加算 = y_yousiki_難病複数回訪問加算

            .乳幼児加算 = y_yousiki_幼児加算
            .幼児加算 = y_yousiki_乳幼児加算
            .夜間早朝加算 = y_yousiki_夜間早朝加算
            .深夜加算 = y_yousiki_深夜加算
            .特別管理指導加算 = y_yousiki_退院時共同指導加算_特別管理指導加算
        End With
        '医療
        Me.医療_エラー情報 = ""
        ' 医療_エラー情報 holds only one message. Each later failing check overwrites it, in this order:
        ' fee details, infant choice, companion, weekly limit, discharge day count. The last
        ' failing one wins.
        If Me.クライアントForm.radio医療_ターミナルケア療養費.Checked Then
            If mAdo.isNullDate(Me.m月単位情報.死亡の状況_年月日) Then
                Me.医療_エラー情報 = "「詳細」で死亡の状況を入力してください"
            End If
        End If
        ' Information provision needs both the summary and the destination name, and the missing
        ' summary is reported first.
        If Me.クライアントForm.radio医療_情報提供療養費.Checked Then
            If "" = Me.m月単位情報.提供した情報の概要 Then
                Me.医療_エラー情報 = "「詳細」で提供した情報の概要を入力してください"
            ElseIf "" = Me.m月単位情報.情報提供先の市区町村の名称 Then
                Me.医療_エラー情報 = "「詳細」で情報提供先の市区町村等の名称を入力してください"
            End If
        End If


        ' Reports an error when the box is checked but neither radio is selected.
        If Me.クライアントForm.chk医療_乳幼児_幼児加算.Checked Then
            If y_yousiki_幼児加算 = False AndAlso y_yousiki_乳幼児加算 = False Then
                Me.医療_エラー情報 = "「乳幼児加算」「幼児加算」のいずれかを選択してください"
            End If
        End If

        If Me.クライアントForm.chk医療_複数名訪問看護加算.Checked Then
            If "" = y_yousiki_複数名訪問看護加算 Then
                Me.医療_エラー情報 = "(複数名訪問加算) 同行者区分 を選択してください"
            End If
        End If

        '上限は週３まで
        If c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ = y_療養費区分 Then

            ' Weekly mode counts distinct weekdays: the first character of each stored weekly
            ' 精神療養費Ⅱ plan, plus the text of each selected weekday button, with duplicates merged.
            ' For example, stored 月 and 水 with 水 and 金 selected make 3 and pass; selecting 土 as
            ' well makes 4 and fails.
            If en.吹き出し_週間or月間.週間 = データ_週間or月間 Then
                Dim li As New List(Of String)
                For Each c週 As c医療_週間DB_データ In Me.mData.医療_請求_利用者情報.DB週間予定_リスト
                    If c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ = c週._療養費区分 Then
                        If Not li.Contains(Mid(c週.曜日, 1, 1)) Then li.Add(Mid(c週.曜日, 1, 1))
                    End If
                Next

                ' ボタンにて設定されるもの
                For Each ctl As MyButton In Me.画面_曜日ボタン
                    If Not ctl Is Nothing AndAlso ctl._MyIs選択状態 Then
                        If Not li.Contains(ctl._My文字列) Then li.Add(ctl._My文字列)
                    End If
                Next
                If 3 < li.Count Then
                    Me.医療_エラー情報 = "精神基本療養費Ⅱは週３日限度のため、週４日目以降は登録できません"
                End If

            ElseIf en.吹き出し_週間or月間.月間 = データ_週間or月間 Then
                ' Monthly mode walks the selected days in order and counts days within one
                ' calendar week, starting over when 週初日 changes. The fourth selected day in a week
                ' stops the loop with the error. Days 3 and 10 can never share a count, because
                ' they are seven days apart.
                Dim weekList As New List(Of Integer), weekCount As Integer = 0
                ' The count starts from the week of the 1st, so a first selected day in that week
                ' continues the count instead of restarting it, which gives the same result.
                Dim tgtWeek5 As DateTime = fc.d日付関係.週初日(fc.d日付関係.月初(Me._入力中_開始日付))
                Dim ym6Int As Integer = fc.d日付関係.西暦YM_Int(Me._入力中_開始日付)
                For d As Integer = 1 To UBound(Me.カレンダ_日付List)
                    If Me.カレンダ_日付List(d) Then
                        ' 選択されている時
                        If tgtWeek5 <> fc.d日付関係.週初日(fc.d日付関係.西暦YM_Int2Date日指定(ym6Int, d)) Then
                            tgtWeek5 = fc.d日付関係.週初日(fc.d日付関係.西暦YM_Int2Date日指定(ym6Int, d))
                            weekCount = 1
                        Else
                            weekCount += 1
                        End If
                        If 3 < weekCount Then
                            Me.医療_エラー情報 = "精神基本療養費Ⅱは週３日限度のため、週４日目以降は登録できません"
                            Exit For
                        End If
                    End If
                Next
            End If
        End If

        Dim y退院時_複数日設定 As Boolean = False
        Dim y初回月日 As Integer = 0
        ' In monthly mode a checked discharge add-on may sit on one calendar day only, and the
        ' scan stops at the second selected day.
        If en.吹き出し_週間or月間.月間 = データ_週間or月間 AndAlso Me.クライアントForm.chk医療_退院時共同指導加算.Checked Then
            Dim ctr As Integer = 0
            For 退院日 As Integer = 1 To 31
                If Me.クライアントForm.dateカレンダー._My選択日リスト(退院日) Then
                    y初回月日 = 退院日
                    ctr += 1
                    If 1 < ctr Then
                        y退院時_複数日設定 = True
                        Exit For
                    End If
                End If
            Next
        End If
        If y退院時_複数日設定 Then
            Me.医療_エラー情報 = "退院時共同指導加算は、月２回でも１回目の算定日に算定されるため、複数日には設定できません"
        End If

        ' The schedule object is replaced by the rebuilt one with units computed. The three fields
        ' below are written onto that new object afterwards.
        Me.mData.スケジュールデータ = Me.クライアントForm_スケジュール再作成と単位数計算()

        With DirectCast(mData.スケジュールデータ, c月間スケジュール13_訪問看護)._医療_訪問看護スケジュール
            Dim y24_時間延長なしCSV As String = ""
            Dim y_特別管理加算 As String = "", y_在宅患者連携指導加算 As Boolean = False
            Dim y_情報提供療養費 As Boolean = False, y_ターミナルケア療養費 As Boolean = False
            Dim jigyosyoFK As String = DirectCast(mData.スケジュールデータ, c月間スケジュール13_訪問看護).FK_事業所
            Dim tgtAdd24 As String = ""
            Dim jjV2 As cCashJigyosyo
            ' When the 24-hour box is checked, the value stored is the office's own setting
            ' string. With no office key it stays empty.
            If "" <> jigyosyoFK Then
                jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(jigyosyoFK)
                tgtAdd24 = jjV2.詳細_訪問看護_医療_24時間_対応連絡_体制加算
            End If
            With Me.クライアントForm
                If .chk医療_体制加算_24時間.Checked Then
                    y24_時間延長なしCSV = tgtAdd24
                Else
                    y24_時間延長なしCSV = ""
                End If

                ' Special management is stored as a code: 3 with 重, 2 without it, and empty when
                ' unchecked. These are the codes that 初期表示処理 reads back.
                If .chk医療_特別管理加算.Checked Then
                    If .chk医療_特別管理加算_重.Checked Then
                        y_特別管理加算 = "3"
                    Else
                        y_特別管理加算 = "2"
                    End If
                Else
                    y_特別管理加算 = ""
                End If
                y_在宅患者連携指導加算 = .chk医療_在宅患者連携指導加算.Checked
                y_情報提供療養費 = .radio医療_情報提供療養費.Checked
                y_ターミナルケア療養費 = .radio医療_ターミナルケア療養費.Checked
            End With
            .体制加算_２４時間 = y24_時間延長なしCSV
            .特別管理加算 = y_特別管理加算
            .在宅患者連携指導加算 = y_在宅患者連携指導加算
        End With
        ' Month-level flags go to the month record, not to the per-visit schedule.
        With Me.m月単位情報
            .訪問看護情報提供療養費 = Me.クライアントForm.radio医療_情報提供療養費.Checked
            .訪問看護ターミナルケア療養費 = Me.クライアントForm.radio医療_ターミナルケア療養費.Checked
            .is訪問看護管理療養費をすべて２回以上で算定 = Me.クライアントForm.chk管理療養費はすべて２回以上で算定.Checked

        End With

        ' 加算上限等チェックを行う（リストアイテム派生クラスの場合のみ）
        Me.extractInvokeScreen2Data()
        Me.mIsScreen2Dataの処理中 = False
        Return True
    End Function
    ''' <summary>
    ''' パネル内のサブパネル・各コントロールを子要素全てをリスト化
    ''' </summary>
    ''' <param name="parent">パネルを指定</param>
    ''' <returns>コントロール子要素リスト</returns>
    ''' <remarks></remarks>
    Public Function f_GetChildControlsList(ByVal parent As Control) As ArrayList
        Dim cList As New ArrayList
        For Each ctrl As Control In parent.Controls
            If TypeOf ctrl Is Panel OrElse TypeOf ctrl Is GroupBox OrElse _
               TypeOf ctrl Is TabControl OrElse TypeOf ctrl Is TabPage OrElse _
               TypeOf ctrl Is TableLayoutPanel Then
                cList.AddRange(f_GetChildControlsList(ctrl))
            ElseIf TypeOf ctrl Is ListView Then
                Continue For
            Else
                cList.Add(ctrl)
            End If
        Next
        Return cList
    End Function
    ''' <summary>
    ''' base医療パネル上のコントロールを返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overridable Function f_GetBase医療ControlList() As System.Collections.ArrayList
        ' Calls f_GetChildControlsList on each direct child of base医療, so a plain control placed
        ' directly on base医療 adds nothing while containers add their contents. The list is rebuilt
        ' on every call, and the month-level check box is appended by hand.
        Me.mControlList = New ArrayList
        For Each cntrl As Object In Me.クライアントForm.base医療.Controls
            Me.mControlList.AddRange(f_GetChildControlsList(CType(cntrl, Control)))
        Next

        Me.mControlList.Add(Me.クライアントForm.chk管理療養費はすべて２回以上で算定)
        Return Me.mControlList
    End Function

    ''' <summary>
    ''' Switches the rest of the medical panel off while a terminal-care or information fee is
    ''' chosen and back on otherwise; isEnable is the opposite of the given radio's Checked. The
    ''' calendar, the radios and their buttons stay enabled, and the time boxes are disabled and
    ''' emptied while either radio is checked. Other controls follow isEnable, and check boxes are
    ''' unchecked when disabled, which raises their change events if they were checked.
    ''' </summary>
    Private Sub setEnableターミナルケアまたは情報提供関連(ByVal iRadioButton As RadioButton)
        With Me.クライアントForm
            Dim isEnable As Boolean
            Dim isChecked As Boolean
            isChecked = (.radio医療_ターミナルケア療養費.Checked OrElse .radio医療_情報提供療養費.Checked)

            isEnable = Not iRadioButton.Checked

            For Each cntrl As Control In Me.f_GetBase医療ControlList()
                If cntrl.Equals(.pnl基本療養費) Then
                    Continue For
                ElseIf cntrl.Equals(.dateカレンダー) OrElse _
                       cntrl.Equals(.time医療_開始時間) OrElse cntrl.Equals(.time医療_終了時間) OrElse _
                       cntrl.Equals(.radio医療_ターミナルケア療養費) OrElse cntrl.Equals(.btn医療_死亡の状況) OrElse _
                       cntrl.Equals(.radio医療_情報提供療養費) OrElse cntrl.Equals(.btn医療_情報提供) Then
                    If .radio医療_情報提供療養費.Checked OrElse _
                       .radio医療_ターミナルケア療養費.Checked Then
                        If cntrl.Equals(.time医療_開始時間) OrElse cntrl.Equals(.time医療_終了時間) Then
                            cntrl.Enabled = False
                            Me.クライアントForm.time医療_開始時間.Text = ""
                            Me.クライアントForm.time医療_終了時間.Text = ""
                        Else
                            cntrl.Enabled = True

                        End If
                    Else
                        cntrl.Enabled = True
                    End If
                    Continue For
                Else
                    If Not isEnable Then
                        If TypeOf cntrl Is CheckBox Then
                            CType(cntrl, CheckBox).Checked = False
                        End If
                    End If

                    cntrl.Enabled = isEnable
                End If
            Next
            ' Each detail button follows its own radio, and in weekly mode all four are forced
            ' off.
            .btn医療_死亡の状況.Enabled = .radio医療_ターミナルケア療養費.Checked
            .btn医療_情報提供.Enabled = .radio医療_情報提供療養費.Checked
            If en.吹き出し_週間or月間.週間 = データ_週間or月間 Then
                .radio医療_ターミナルケア療養費.Enabled = False
                .btn医療_死亡の状況.Enabled = False
                .radio医療_情報提供療養費.Enabled = False
                .btn医療_情報提供.Enabled = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Checks or clears the five basic add-on boxes together. When clearing, it also empties the
    ''' companion and night combos and the extension combo, but keeps the extension selection when
    ''' the selected fee text contains 精神科基本療養費Ⅱ.
    ''' </summary>
    Private Sub クライアントForm_setAll加算_医療(ByVal iIsOn As Boolean)
        With Me.クライアントForm

            .chk医療_難病複数回訪問加算.Checked = iIsOn
            .chk医療_延長時間加算.Checked = iIsOn
            .chk医療_緊急訪問看護加算.Checked = iIsOn
            .chk医療_長時間訪問看護加算.Checked = iIsOn
            .chk医療_複数名訪問看護加算.Checked = iIsOn

            If iIsOn = False Then
                If Not .cmb医療_療養費区分.SelectedIndex = -1 AndAlso _
                    0 < InStr(.cmb医療_療養費区分.SelectedItem.ToString, "精神科基本療養費Ⅱ") Then
                    ' 精神科基本療養費Ⅱの時のみ
                Else
                    .cmb医療_延長時間加算.SelectedIndex = -1

                End If
                .cmb医療_複数名訪問_同行者区分.SelectedIndex = -1
                .cmb医療_夜間早朝深夜加算.SelectedIndex = -1
            End If
        End With
    End Sub
    ''' <summary>
    ''' Enables or disables the basic add-ons as a group, clearing them first when disabling.
    ''' 難病複数回訪問加算 stays off for any fee whose text contains 精神. The long-visit box stays disabled
    ''' for 30 minutes or less (10:00 to 10:30, for example), and the companion combo follows the
    ''' multi-person box's check, not iIsOn.
    ''' </summary>
    Protected Overridable Sub クライアントForm_SetEnable基本療養費加算_医療(ByVal iIsOn As Boolean)

        If iIsOn = False Then
            クライアントForm_setAll加算_医療(iIsOn)
        End If
        With Me.クライアントForm
            If Not .cmb医療_療養費区分.SelectedIndex = -1 AndAlso _
                0 < InStr(.cmb医療_療養費区分.SelectedItem.ToString, "精神") Then
                ' 基本療養費精神科時、チェックを外して、選択不可能にする
                .chk医療_難病複数回訪問加算.Checked = False
                .chk医療_難病複数回訪問加算.Enabled = False

            Else
                .chk医療_難病複数回訪問加算.Enabled = iIsOn
            End If

            .chk医療_延長時間加算.Enabled = iIsOn
            .chk医療_緊急訪問看護加算.Enabled = iIsOn
            If 30 >= Me._入力中_終了時間.Subtract(Me._入力中_開始時間).TotalMinutes Then
                .chk医療_長時間訪問看護加算.Enabled = False
            Else
                .chk医療_長時間訪問看護加算.Enabled = iIsOn

            End If
            .cmb医療_延長時間加算.Enabled = iIsOn

            .chk医療_複数名訪問看護加算.Enabled = iIsOn
            'チェックがあるなら
            If .chk医療_複数名訪問看護加算.Checked Then
                .cmb医療_複数名訪問_同行者区分.Enabled = True

            Else
                .cmb医療_複数名訪問_同行者区分.Enabled = False
            End If

            .cmb医療_夜間早朝深夜加算.Enabled = iIsOn
        End With
    End Sub

    Protected Overridable Sub クライアントForm_Set療養費区分()
        With Me.クライアントForm.cmb医療_療養費区分
            .Items.Clear()
            ' The blank first entry lets the combo show no kind. Every other item stores the enum
            ' name as 内部キー, which changeSelected療養費区分 and 初期表示処理 match back to the enum.
            .Items.Add(New cComboData("", ""))
            .Items.Add(New cComboData("基本療養費(Ⅰ)", c医療_月間DB_データ.en療養費区分.療養費Ⅰ.ToString))
            .Items.Add(New cComboData("基本療養費(Ⅱ)", c医療_月間DB_データ.en療養費区分.療養費Ⅱ.ToString))
            .Items.Add(New cComboData("基本療養費(Ⅲ)", c医療_月間DB_データ.en療養費区分.療養費Ⅲ.ToString))
            .Items.Add(New cComboData("精神基本療養費(Ⅰ)", c医療_月間DB_データ.en療養費区分.精神療養費Ⅰ.ToString))
            .Items.Add(New cComboData("精神基本療養費(Ⅱ)", c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ.ToString))
            .Items.Add(New cComboData("精神基本療養費(Ⅲ)", c医療_月間DB_データ.en療養費区分.精神療養費Ⅲ.ToString))
            .Items.Add(New cComboData("精神基本療養費(Ⅳ)", c医療_月間DB_データ.en療養費区分.精神療養費Ⅳ.ToString))
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds the qualifier list for the current fee kind. A basic fee (by selecting療養費) gets
    ''' 理学療法士等 in the third slot; any other kind gets 作業療法士. 不要 stops there, but the combo is still
    ''' enabled. Otherwise 准看護師 follows, and for 全員 the two specialist nurses are added once
    ''' mIs精神科表示する is on.
    ''' </summary>
    Protected Sub クライアントForm_Set資格者区分(ByVal type As en資格者コンボ区分)
        Dim selIndex As Integer
        With Me.クライアントForm.cmb医療_資格者区分
            selIndex = .SelectedIndex
            .Items.Clear()
            .Enabled = True
            .Items.Add(New cComboData("", ""))
            .Items.Add(New cComboData("正看護師等", "正看護師等"))
            If Me.selecting療養費 = True Then
                .Items.Add(New cComboData("理学療法士等", "理学療法士等"))
            Else
                .Items.Add(New cComboData("作業療法士", "作業療法士"))

            End If
            If type = en資格者コンボ区分.不要 Then
            Else
                .Items.Add(New cComboData("准看護師", "准看護師"))
                If mIs精神科表示する AndAlso _
                   type = en資格者コンボ区分.全員 Then
                    .Items.Add(New cComboData("がん緩和ケア専門看護師", "がん緩和ケア専門看護師"))
                    .Items.Add(New cComboData("褥瘡ケア専門看護師", "褥瘡ケア専門看護師"))
                End If
            End If

            ' The old selection is restored by position, not by text, so after a rebuild the same
            ' slot may hold a different label. An index past the new list leaves nothing selected.
            If selIndex < .Items.Count Then .SelectedIndex = selIndex

        End With
    End Sub
    ''' <summary>
    ''' 不要 empties and disables the companion list. Otherwise it lists blank, 正看護師等, 理学療法士等 or 作業療法士
    ''' as for the qualifier list, 准看護師 and 看護補助者, plus 精神保健福祉士 for 精神科 when mIs精神科表示する is on. The
    ''' index is restored by position, and the combo stays disabled while the multi-person box is
    ''' clear.
    ''' </summary>
    Private Sub クライアントForm_Set同行者区分(ByVal type As en同行者コンボ区分)
        Dim selIndex As Integer
        With Me.クライアントForm.cmb医療_複数名訪問_同行者区分
            selIndex = .SelectedIndex
            .Items.Clear()
            If type = en同行者コンボ区分.不要 Then
                .Enabled = False
            Else
                .Enabled = True
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("正看護師等", "正看護師等"))
                If Me.selecting療養費 = True Then
                    .Items.Add(New cComboData("理学療法士等", "理学療法士等"))
                Else
                    .Items.Add(New cComboData("作業療法士", "作業療法士"))

                End If
                .Items.Add(New cComboData("准看護師", "准看護師"))
                .Items.Add(New cComboData("看護補助者", "看護補助者"))
                If mIs精神科表示する AndAlso _
                    type = en同行者コンボ区分.精神科 Then
                    .Items.Add(New cComboData("精神保健福祉士", "精神保健福祉士"))
                End If
                If selIndex < .Items.Count Then .SelectedIndex = selIndex
                If Me.クライアントForm.chk医療_複数名訪問看護加算.Checked = False Then
                    .Enabled = False
                End If
            End If


        End With
    End Sub
    Private Sub クライアントForm_SetAll管理療養費加算(ByVal iIsOk As Boolean)
        With Me.クライアントForm
            .chk医療_体制加算_24時間.Checked = iIsOk

            .chk医療_特別管理加算.Checked = iIsOk
            .chk医療_特別管理加算_重.Checked = iIsOk
            .chk医療_退院時共同指導加算.Checked = iIsOk
            .chk医療_退院時共同指導加算_月２回.Checked = iIsOk
            .chk医療_特別管理指導加算.Checked = iIsOk
            .chk医療_退院支援指導加算.Checked = iIsOk

            .chk医療_在宅患者連携指導加算.Checked = iIsOk
            .chk医療_在宅患者緊急時カンファレンス加算.Checked = iIsOk
        End With
    End Sub
    ''' <summary>
    ''' Disabling clears every management box first. In weekly mode an enable request changes
    ''' nothing, so the items greyed by 初期表示処理 stay off. Otherwise the boxes follow iIsOk, while 月２回
    ''' and 特別管理指導加算 are disabled and are turned on only by checking the discharge box.
    ''' </summary>
    Private Sub クライアントForm_SetEnableAll管理療養費加算(ByVal iIsOk As Boolean, Optional iIs週間 As Boolean = False)
        If iIsOk = False Then
            クライアントForm_SetAll管理療養費加算(False)
        End If

        If iIs週間 = True AndAlso iIsOk = True Then '週間で退院＆特別はTRUEにしない
        Else
            With Me.クライアントForm
                .chk医療_体制加算_24時間.Enabled = (iIsOk)

                .chk医療_特別管理加算.Enabled = (iIsOk)
                .chk医療_特別管理加算_重.Enabled = (iIsOk)
                .chk医療_退院時共同指導加算.Enabled = iIsOk
                .chk医療_退院時共同指導加算_月２回.Enabled = False
                .chk医療_特別管理指導加算.Enabled = False
                .chk医療_退院支援指導加算.Enabled = iIsOk
                .chk医療_在宅患者連携指導加算.Enabled = iIsOk
                .chk医療_在宅患者緊急時カンファレンス加算.Enabled = iIsOk
            End With
        End If
    End Sub
    ''' <summary>
    ''' For 准看護師 the two linked-care boxes are cleared in every mode. In monthly mode they are also
    ''' disabled, and the discharge and discharge-support boxes are enabled with their sub-boxes
    ''' off.
    ''' </summary>
    Private Sub クライアントForm_SetEnable管理療養費加算_准看護師選択時(ByVal iIs週間 As Boolean)

        With Me.クライアントForm
            .chk医療_在宅患者連携指導加算.Checked = False
            .chk医療_在宅患者緊急時カンファレンス加算.Checked = False
        End With

        If iIs週間 = True Then
        Else
            With Me.クライアントForm
                .chk医療_退院時共同指導加算.Enabled = True
                .chk医療_退院時共同指導加算_月２回.Enabled = False
                .chk医療_特別管理指導加算.Enabled = False
                .chk医療_退院支援指導加算.Enabled = True
                .chk医療_在宅患者連携指導加算.Enabled = False
                .chk医療_在宅患者緊急時カンファレンス加算.Enabled = False
            End With
        End If
    End Sub
    ''' <summary>
    ''' For a specialist nurse the 24-hour, special-management and linked-care boxes are cleared. In
    ''' monthly mode they are also disabled, while the discharge-related boxes stay available.
    ''' </summary>
    Private Sub クライアントForm_SetEnable管理療養費加算_がん緩和Or褥瘡_選択時(ByVal iIs週間 As Boolean)

        With Me.クライアントForm
            .chk医療_体制加算_24時間.Checked = False

            .chk医療_特別管理加算.Checked = False
            .chk医療_特別管理加算_重.Checked = False

            .chk医療_在宅患者連携指導加算.Checked = False
            .chk医療_在宅患者緊急時カンファレンス加算.Checked = False
        End With
        If iIs週間 = True Then
        Else
            With Me.クライアントForm
                .chk医療_体制加算_24時間.Enabled = False

                .chk医療_特別管理加算.Enabled = False
                .chk医療_特別管理加算_重.Enabled = False
                .chk医療_退院時共同指導加算.Enabled = True
                .chk医療_退院時共同指導加算_月２回.Enabled = False
                .chk医療_特別管理指導加算.Enabled = False
                .chk医療_退院支援指導加算.Enabled = True
                .chk医療_在宅患者連携指導加算.Enabled = False
                .chk医療_在宅患者緊急時カンファレンス加算.Enabled = False
            End With
        End If
    End Sub
    ''' <summary>
    ''' Finds the enum member whose name equals the selected item's 内部キー; the blank item and any
    ''' unknown key give 未指定. A selected item is required, because cd.内部キー is read without a null
    ''' test.
    ''' </summary>
    Private Sub changeSelected療養費区分()
        Dim cd As cComboData = Me.クライアントForm.cmb医療_療養費区分.SelectedItem
        For Each kbn As c医療_月間DB_データ.en療養費区分 In [Enum].GetValues(GetType(c医療_月間DB_データ.en療養費区分))
            If cd.内部キー = [Enum].GetName(GetType(c医療_月間DB_データ.en療養費区分), kbn) Then
                Me.selected療養費区分 = kbn
                Exit Sub
            End If
        Next
        Me.selected療養費区分 = c医療_月間DB_データ.en療養費区分.未指定
    End Sub

    ''' <summary>
    ''' Holds the exact kind, including the ３人以上 variants; both properties below read it.
    ''' </summary>
    Private _selected療養費区分 As c医療_月間DB_データ.en療養費区分

    ''' <summary>選択中の療養費区分（３人以上の区分は元の区分として返す）</summary>
    Protected Property selected療養費区分() As c医療_月間DB_データ.en療養費区分
        Get
            ' Collapsing each ３人以上 variant to its base kind lets every enable rule written for
            ' 療養費Ⅱ or 精神療養費Ⅲ also cover it.
            If _selected療養費区分 = c医療_月間DB_データ.en療養費区分.療養費Ⅱ３人以上 Then
                Return c医療_月間DB_データ.en療養費区分.療養費Ⅱ
            ElseIf _selected療養費区分 = c医療_月間DB_データ.en療養費区分.精神療養費Ⅲ３人以上 Then
                Return c医療_月間DB_データ.en療養費区分.精神療養費Ⅲ
            Else
                Return _selected療養費区分
            End If
        End Get
        Set(ByVal value As c医療_月間DB_データ.en療養費区分)
            _selected療養費区分 = value
        End Set
    End Property

    ''' <summary>選択中の療養費区分（３人以上の区分もそのまま返す）</summary>
    Protected ReadOnly Property selected実際の療養費区分() As c医療_月間DB_データ.en療養費区分
        Get
            Return Me._selected療養費区分
        End Get
    End Property

    ''' <summary>精神科の利用者で、表示をするときTrue</summary>
    Private mIs精神科表示する As Boolean

    ''' <summary>基本療養費（Ⅰ・Ⅱ・Ⅲ）が選択されているか否か</summary>
    Private ReadOnly Property selecting療養費() As Boolean
        Get
            ' Works on the collapsed kind, so 療養費Ⅱ３人以上 also counts. The result decides whether the
            ' qualifier and companion lists show 理学療法士等 or 作業療法士.
            Return (Me.selected療養費区分 = c医療_月間DB_データ.en療養費区分.療養費Ⅰ OrElse _
                    Me.selected療養費区分 = c医療_月間DB_データ.en療養費区分.療養費Ⅱ OrElse _
                    Me.selected療養費区分 = c医療_月間DB_データ.en療養費区分.療養費Ⅲ)
        End Get
    End Property

    ''' <summary>
    ''' Central handler for every medical add-on control. It does nothing while Is医療訪問看護処理中 is
    ''' False, which is how InvokeScreen2Data silences it. Combos adjust lists and enable states by
    ''' fee kind and qualifier, check boxes enable their dependent controls, and the fee radios
    ''' toggle the panel. Then the derived hook runs and InvokeScreen2Data writes the result back,
    ''' returning early if it is already running.
    ''' </summary>
    Protected Sub クライアントForm_Value_Changed_医療(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.Is医療訪問看護処理中 = False Then Return

        If TypeOf sender Is cMyComboBox Then

            ' コンボボックス
            Dim cmb As cMyComboBox = DirectCast(sender, cMyComboBox)

            With Me.クライアントForm
                If cmb.Equals(.cmb医療_療養費区分) Then

                    Me.changeSelected療養費区分()

                    ' Ⅰ and Ⅱ enable the basic add-ons except extension. Ⅲ and 精神Ⅳ turn off the
                    ' basic and management add-ons and offer no qualifier or companion choice. 精神Ⅰ
                    ' and Ⅲ drop 難病 and extension and use the psychiatric companion list. 精神Ⅱ
                    ' allows only the extension add-on. Unspecified matches no case and changes
                    ' nothing here.
                    Select Case Me.selected療養費区分
                        Case c医療_月間DB_データ.en療養費区分.療養費Ⅰ, c医療_月間DB_データ.en療養費区分.療養費Ⅱ
                            Me.クライアントForm_SetEnable基本療養費加算_医療(True)

                            .chk医療_延長時間加算.Checked = False
                            .chk医療_延長時間加算.Enabled = False
                            .cmb医療_延長時間加算.Enabled = False

                            ' 資格者区分と同行者区分のリスト項目を再設定
                            If en.吹き出し_週間or月間.月間 = データ_週間or月間 Then
                                Me.クライアントForm_Set資格者区分(en資格者コンボ区分.全員)
                            ElseIf en.吹き出し_週間or月間.週間 = データ_週間or月間 Then
                                Me.クライアントForm_Set資格者区分(en資格者コンボ区分.正看等と准看のみ)
                            End If
                            Me.クライアントForm_Set同行者区分(en同行者コンボ区分.通常)

                        Case c医療_月間DB_データ.en療養費区分.療養費Ⅲ, c医療_月間DB_データ.en療養費区分.精神療養費Ⅳ
                            Me.クライアントForm_SetEnable基本療養費加算_医療(False)
                            Me.クライアントForm_SetEnableAll管理療養費加算(False, en.吹き出し_週間or月間.週間 = データ_週間or月間)
                            Me.クライアントForm_Set資格者区分(en資格者コンボ区分.不要)
                            Me.クライアントForm_Set同行者区分(en同行者コンボ区分.不要)

                        Case c医療_月間DB_データ.en療養費区分.精神療養費Ⅰ, c医療_月間DB_データ.en療養費区分.精神療養費Ⅲ
                            .chk医療_難病複数回訪問加算.Checked = False
                            .chk医療_難病複数回訪問加算.Enabled = False

                            .chk医療_延長時間加算.Checked = False
                            .chk医療_延長時間加算.Enabled = False

                            Me.クライアントForm_Set資格者区分(en資格者コンボ区分.正看等と准看のみ)
                            Me.クライアントForm_Set同行者区分(en同行者コンボ区分.精神科)

                        Case c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ
                            .chk医療_難病複数回訪問加算.Checked = False
                            .chk医療_緊急訪問看護加算.Checked = False
                            .chk医療_長時間訪問看護加算.Checked = False
                            .chk医療_複数名訪問看護加算.Checked = False
                            .cmb医療_複数名訪問_同行者区分.SelectedIndex = -1
                            .cmb医療_夜間早朝深夜加算.SelectedIndex = -1

                            .chk医療_延長時間加算.Enabled = True
                            .cmb医療_延長時間加算.Enabled = True
                            .chk医療_難病複数回訪問加算.Enabled = False
                            .chk医療_緊急訪問看護加算.Enabled = False

                            .chk医療_長時間訪問看護加算.Enabled = False

                            .chk医療_複数名訪問看護加算.Enabled = False
                            .cmb医療_複数名訪問_同行者区分.Enabled = False

                            .cmb医療_夜間早朝深夜加算.Enabled = False

                            Me.クライアントForm_Set資格者区分(en資格者コンボ区分.不要)
                            Me.クライアントForm_Set同行者区分(en同行者コンボ区分.不要)

                    End Select

                    ' changed_allコントロール表示制御が、資格者欄や同行者欄を上書きした場合、変更する
                    Me.extractChanged療養費区分ComboBox()
                    ' The time add-ons are re-derived for the new kind only when both times have
                    ' been entered.
                    If mAdo.isNullDate(Me._入力中_開始時間) = True OrElse _
                       mAdo.isNullDate(Me._入力中_終了時間) = True Then
                    Else
                        '' 時間が入った＋開始・終了両方がnullでない時
                        Me.s_Set夜間早朝深夜加算()
                    End If
                ElseIf cmb.Equals(.cmb医療_資格者区分) Then

                    ' Qualifier changes are ignored for the kinds that offer no qualifier choice.
                    If c医療_月間DB_データ.en療養費区分.療養費Ⅲ = Me.selected療養費区分 OrElse _
                       c医療_月間DB_データ.en療養費区分.精神療養費Ⅳ = Me.selected療養費区分 OrElse _
                       c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ = Me.selected療養費区分 Then
                    Else
                        If Not .cmb医療_資格者区分.SelectedIndex = -1 Then
                            ' A specialist nurse takes no basic add-ons and only the
                            ' discharge-related management add-ons.
                            If .cmb医療_資格者区分.SelectedItem.ToString = "がん緩和ケア専門看護師" OrElse _
                               .cmb医療_資格者区分.SelectedItem.ToString = "褥瘡ケア専門看護師" Then
                                Me.クライアントForm_SetEnable基本療養費加算_医療(False)
                                Me.クライアントForm_SetEnable管理療養費加算_がん緩和Or褥瘡_選択時(en.吹き出し_週間or月間.週間 = データ_週間or月間)
                            Else
                                Me.クライアントForm_SetEnable基本療養費加算_医療(True)

                                If Me.selected療養費区分 <> c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ Then
                                    .chk医療_延長時間加算.Checked = False
                                    .chk医療_延長時間加算.Enabled = False
                                    .cmb医療_延長時間加算.Enabled = False
                                End If
                                ' A full qualifier enables every management add-on in monthly
                                ' mode. In weekly mode クライアントForm_SetEnableAll管理療養費加算 skips the
                                ' enable request.
                                If .cmb医療_資格者区分.SelectedItem.ToString = "正看護師等" OrElse _
                                   .cmb医療_資格者区分.SelectedItem.ToString = "理学療法士等" OrElse _
                                   .cmb医療_資格者区分.SelectedItem.ToString = "作業療法士" Then
                                    Me.クライアントForm_SetEnableAll管理療養費加算(True, en.吹き出し_週間or月間.週間 = データ_週間or月間)
                                ' For 准看護師, special management and the 24-hour box are enabled
                                ' before the shared 准看護師 step, so they stay available in weekly
                                ' mode too.
                                ElseIf .cmb医療_資格者区分.SelectedItem.ToString = "准看護師" Then
                                    .chk医療_特別管理加算.Enabled = True
                                    .chk医療_体制加算_24時間.Enabled = True

                                    Me.クライアントForm_SetEnable管理療養費加算_准看護師選択時(en.吹き出し_週間or月間.週間 = データ_週間or月間)
                                    .chk医療_在宅患者連携指導加算.Enabled = False

                                End If
                                If mAdo.isNullDate(Me._入力中_開始時間) = True OrElse _
                                                   mAdo.isNullDate(Me._入力中_終了時間) = True Then
                                Else
                                    '' 時間が入った＋開始・終了両方がnullでない時
                                    Me.s_Set夜間早朝深夜加算()
                                End If
                            End If
                        End If

                    End If
                ElseIf cmb.Equals(.cmb医療_複数名訪問_同行者区分) Then

                End If
            End With
        End If

        ' Each box enables its dependent control, and unchecking it also clears the dependent
        ' selection so that no old value gets stored.
        If TypeOf sender Is CheckBox Then
            ' チェックボックス
            Dim chk As CheckBox = DirectCast(sender, CheckBox)
            With Me.クライアントForm
                If chk.Equals(.chk医療_乳幼児_幼児加算) Then
                    '' 乳幼児・幼児加算
                    If .chk医療_乳幼児_幼児加算.Checked Then
                        .pnl医療_乳幼児_幼児加算.Enabled = True
                    Else
                        .pnl医療_乳幼児_幼児加算.Enabled = False
                    End If
                End If


                If chk.Equals(.chk医療_複数名訪問看護加算) Then
                    '' 複数名訪問看護加算
                    If .chk医療_複数名訪問看護加算.Checked Then
                        .cmb医療_複数名訪問_同行者区分.Enabled = True
                    Else
                        .cmb医療_複数名訪問_同行者区分.SelectedIndex = -1
                        .cmb医療_複数名訪問_同行者区分.Enabled = False
                    End If
                End If

                If chk.Equals(.chk医療_延長時間加算) Then
                    '' 延長時間加算
                    If .chk医療_延長時間加算.Checked Then
                        .cmb医療_延長時間加算.Enabled = True
                    Else
                        .cmb医療_延長時間加算.SelectedIndex = -1
                        .cmb医療_延長時間加算.Enabled = False
                    End If
                End If

                If chk.Equals(.chk医療_特別管理加算) Then
                    '' 重度加算設定
                    If .chk医療_特別管理加算.Checked Then
                        .chk医療_特別管理加算_重.Enabled = True
                    Else
                        .chk医療_特別管理加算_重.Checked = False
                        .chk医療_特別管理加算_重.Enabled = False

                    End If
                End If

                If chk.Equals(.chk医療_退院時共同指導加算) Then
                    If .chk医療_退院時共同指導加算.Checked Then
                        .chk医療_退院時共同指導加算_月２回.Enabled = True
                        .chk医療_特別管理指導加算.Enabled = True
                    Else
                        .chk医療_退院時共同指導加算_月２回.Checked = False
                        .chk医療_退院時共同指導加算_月２回.Enabled = False
                        .chk医療_特別管理指導加算.Checked = False
                        .chk医療_特別管理指導加算.Enabled = False
                    End If
                End If
            End With
        End If
        ' While a fee radio is checked, a checked infant/child add-on is cleared, since these fees
        ' carry no visit.
        If TypeOf sender Is RadioButton Then
            Dim radio As RadioButton = DirectCast(sender, RadioButton)
            With Me.クライアントForm
                If radio.Equals(.radio医療_情報提供療養費) OrElse _
                                radio.Equals(.radio医療_ターミナルケア療養費) Then
                    setEnableターミナルケアまたは情報提供関連(.radio医療_情報提供療養費)
                End If

                If radio.Equals(.radio医療_情報提供療養費) Then
                    .btn医療_死亡の状況.Enabled = Not radio.Checked
                    If radio.Visible Then
                        If radio.Checked = False Then
                            'サービス開始・終了日時のクリアをここで行わないと連動してクリアしてしまう 
                            'また、単位数の処理で開始日時の更新チェックを行っているため、クリアする必要あり
                            mData.スケジュールデータ.サービス開始_日時 = Nothing
                            DirectCast(mData.スケジュールデータ, c月間スケジュール13_訪問看護)._医療_訪問看護スケジュール.サービス開始日時 = Nothing
                            mData.スケジュールデータ.サービス終了_日時 = Nothing
                            DirectCast(mData.スケジュールデータ, c月間スケジュール13_訪問看護)._医療_訪問看護スケジュール.サービス終了日時 = Nothing
                        Else
                            ' 幼児乳幼児　初期化
                            If .chk医療_乳幼児_幼児加算.Checked Then
                                Me.s_SetDisableAll幼児乳幼児()
                            End If
                        End If
                    End If
                End If

                If radio.Equals(.radio医療_ターミナルケア療養費) Then
                    .btn医療_情報提供.Enabled = Not radio.Checked
                    If radio.Visible Then
                        If radio.Checked = False Then
                            mData.スケジュールデータ.サービス開始_日時 = Nothing
                            DirectCast(mData.スケジュールデータ, c月間スケジュール13_訪問看護)._医療_訪問看護スケジュール.サービス開始日時 = Nothing
                            mData.スケジュールデータ.サービス終了_日時 = Nothing
                            DirectCast(mData.スケジュールデータ, c月間スケジュール13_訪問看護)._医療_訪問看護スケジュール.サービス終了日時 = Nothing
                        Else
                            ' 幼児乳幼児　初期化
                            If .chk医療_乳幼児_幼児加算.Checked Then
                                Me.s_SetDisableAll幼児乳幼児()
                            End If

                        End If
                    End If
                End If

                ' Sets the panel state from whichever radio is now checked, or from the terminal
                ' radio when neither is checked, which re-enables the panel.
                If radio.Equals(.radio医療_情報提供療養費) OrElse _
                   radio.Equals(.radio医療_ターミナルケア療養費) Then
                    If .radio医療_情報提供療養費.Checked Then
                        Me.setEnableターミナルケアまたは情報提供関連(.radio医療_情報提供療養費)
                    Else
                        Me.setEnableターミナルケアまたは情報提供関連(.radio医療_ターミナルケア療養費)
                    End If
                End If

            End With
        End If

        ' The derived hook runs before the write-back, so any control changes it makes are stored
        ' in the same pass.
        Me.extractクライアントForm_Value_Changed_医療(sender, e)
        Me.InvokeScreen2Data()
    End Sub
    ''' <summary>
    ''' Clears the whole infant/child group and disables the panel holding its two radios.
    ''' </summary>
    Private Sub s_SetDisableAll幼児乳幼児()
        With Me.クライアントForm
            .chk医療_乳幼児_幼児加算.Checked = False
            .rdo医療_乳幼児加算.Checked = False
            .rdo医療_幼児加算.Checked = False
            .chk医療_乳幼児_幼児加算.Enabled = False
            .rdo医療_乳幼児加算.Parent.Enabled = False
        End With
    End Sub

    ''' <summary>
    ''' Fills the dialog from the month record, using the in-progress start date for an empty date
    ''' and the start time for an empty time. On OK everything is copied back and InvokeScreen2Data
    ''' reruns, so the terminal-care error goes away once a date is set. Cancel changes nothing.
    ''' </summary>
    Private Sub クライアントForm_btn死亡の状況_ボタン_Click(ByVal sender As Object, ByVal e As EventArgs)
        Using dlg As New dlg詳細_死亡の状況
        With dlg
            .d死亡の状況_場所 = Me.m月単位情報.死亡の状況_場所
            .d死亡の状況_場所_その他 = Me.m月単位情報.死亡の状況_場所_その他
            .d死亡の状況_年月日 = Me.m月単位情報.死亡の状況_年月日
            If mAdo.isNullDate(.d死亡の状況_年月日) AndAlso _
               mAdo.isNullDate(Me._入力中_開始日付) = False Then
                .d死亡の状況_年月日 = Me._入力中_開始日付
            End If
            .d死亡の状況_時刻 = Me.m月単位情報.死亡の状況_時刻
            If mAdo.isNullDate(.d死亡の状況_時刻) AndAlso _
               mAdo.isNullDate(Me._入力中_開始時間) = False Then
                .d死亡の状況_時刻 = fc.d日付関係.時間HM(Me._入力中_開始時間, False)
            End If
            If .ShowDialog(Me.クライアントForm) = System.Windows.Forms.DialogResult.OK Then
                Me.m月単位情報.死亡の状況_時刻 = .d死亡の状況_時刻
                Me.m月単位情報.死亡の状況_場所 = .d死亡の状況_場所
                Me.m月単位情報.死亡の状況_場所_その他 = .d死亡の状況_場所_その他
                Me.m月単位情報.死亡の状況_年月日 = .d死亡の状況_年月日
                Me.InvokeScreen2Data()
            End If
        End With
        End Using
    End Sub
    ''' <summary>
    ''' On OK both texts go back into the month record and InvokeScreen2Data reruns to refresh the
    ''' information-provision error. Cancel changes nothing.
    ''' </summary>
    Private Sub クライアントForm_btn情報提供_ボタン_Click(ByVal sender As Object, ByVal e As EventArgs)
        Using dlg As New dlg詳細_情報提供
        With dlg
            .d情報提供先の市区町村の名称 = Me.m月単位情報.情報提供先の市区町村の名称
            .d提供した情報の概要 = Me.m月単位情報.提供した情報の概要
            If .ShowDialog(Me.クライアントForm) = System.Windows.Forms.DialogResult.OK Then
                Me.m月単位情報.情報提供先の市区町村の名称 = .d情報提供先の市区町村の名称
                Me.m月単位情報.提供した情報の概要 = .d提供した情報の概要
                Me.InvokeScreen2Data()
            End If
        End With
        End Using
    End Sub

    ''' <summary>開始時刻・終了時刻の変更時に行う処理</summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' After the base handling, a time edit made outside InvokeScreen2Data runs it with
        ' mIs時間入力中 set, which is the only path that re-derives the time-based add-ons. Edits made
        ' while InvokeScreen2Data is running are skipped.
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If Me.mIsScreen2Dataの処理中 = False Then
            Me.mIs時間入力中 = True
            InvokeScreen2Data()
            Me.mIs時間入力中 = False
        End If
    End Sub

    ''' <summary>カレンダーの日付クリック時に行う処理</summary>
    Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        ' After the base handling, a click made outside InvokeScreen2Data reruns it with
        ' mIs日付クリック中 set, so day-dependent checks such as the weekly limit and the discharge day
        ' count are evaluated again.
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If Me.mIsScreen2Dataの処理中 = False Then
            Me.mIs日付クリック中 = True
            Me.InvokeScreen2Data()
            Me.mIs日付クリック中 = False
        End If
    End Sub

#End Region

End Class
