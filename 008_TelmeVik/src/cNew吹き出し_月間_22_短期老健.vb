''' <summary>
''' Runs the 吹き出し editor for one 短期老健 monthly schedule entry by handing the base screen class the
''' controls of fNew吹き出し_22_短期老健, loading the schedule's 加算 flags and per-day individual rehab
''' selection into them, and writing them back whenever a watched control changes. Every edit goes
''' through InvokeScreen2Data, which copies checkbox states as "1.なし"/"2.あり" strings and the rehab
''' calendar as a 32-character day string into the schedule, then replaces mData.スケジュールデータ with a
''' recalculated schedule. The flag mIsScreen2Dataの処理中 starts True and is cleared only near the end
''' of 初期表示処理, so handlers stay silent while the constructor and initial display fill the controls.
''' The same flag is the reentrancy guard for InvokeScreen2Data. Office defaults taken from the
''' cache are compared against checked 加算 boxes to raise warnings.
''' </summary>
Public Class cNew吹き出し_月間_22_短期老健
    Inherits c吹き出し_画面_共通
    ''' <summary>
    ''' Set in the constructor and released by クライアントForm_Nothing; every getter below reads controls
    ''' from this instance, so it must not be Nothing while the screen is in use.
    ''' </summary>
    Public WithEvents クライアントForm As fNew吹き出し_22_短期老健

#Region " Data Access "
    ''' <summary>
    ''' Holds the control list, the user information and the schedule; its スケジュールデータ is replaced on
    ''' each recalculation, so a reference to the old schedule object goes stale.
    ''' </summary>
    Public mData As c吹き出し_データ_共通

    ''' <summary>
    ''' Care level per day of month, filled for indexes 1–31 from the insurance card list, with
    ''' index 0 unused; Createサービス種類別スケジュール picks the entry for the start date's day.
    ''' </summary>
    Private m要介護度リスト(31) As String
    ''' <summary>
    ''' Sized 0–31 in the constructor; after copying it holds at most the first and last marked days
    ''' of the incoming list.
    ''' </summary>
    Private m提供票日付リスト() As Boolean
    ''' <summary>
    ''' Per-day individual rehab selection for indexes 1–31; it is handed to MyCalendar1 as its
    ''' selected-day list, and InvokeScreen2Data reads the selection back from that calendar.
    ''' </summary>
    Private m個別リハ用日付リスト(31) As Boolean
#End Region

    ''' <summary>
    ''' Starts True so that every event handler returns at once until 初期表示処理 has loaded the
    ''' controls; InvokeScreen2Data also sets it while running to block re-entry.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True

    ' 短期老健 以外
    Private m施設区分 As String
    ''' <summary>
    ''' Office defaults stored by クライアントForm_事業所選択後のデフォルト値を設定; a first character of "2" is read as
    ''' on, and the warnings in クライアントForm_Value_Changed compare against these values.
    ''' </summary>
    Private mリハビリ強化_デフォルト値 As String
    Private m認知症ケア_デフォルト値 As String
    Private m体制維持_デフォルト値 As String

    ''' <summary>
    ''' Creates the form and wires its handlers before mData is built, then fills the three day
    ''' lists from the arguments; no recalculation happens here because the processing flag is still
    ''' True.
    ''' </summary>
    Public Sub New(ByRef iスケジュールデータ As cNew月間スケジュール22_短期老健, ByRef riyosyaInf As c請求_利用者情報, ByRef i提供票_日付リスト() As Boolean)
        Dim x As Integer
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)
        クライアントForm = New fNew吹き出し_22_短期老健
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm


        ' The handlers are attached now but do nothing until 初期表示処理 clears mIsScreen2Dataの処理中.
        AddHandler_Sub()
        mData = New c吹き出し_データ_共通(MyBase.CreateControlList(), riyosyaInf, iスケジュールデータ, Nothing)
#Region "提供票　日付リスト"
        ReDim m提供票日付リスト(31)
        ' With no list passed in, every day stays False, and the main calendar's Enabled property
        ' is not set here.
        If i提供票_日付リスト Is Nothing = False Then
            クライアントForm.dateカレンダー.Enabled = True
            ' The forward loop copies values up to and including the first True day, and the
            ' backward loop copies values down to and including the last True day, so the days
            ' between stay False: an input with True on days 3, 5 and 10 gives True on days 3 and
            ' 10 only.
            For x = 1 To 31
                Me.m提供票日付リスト(x) = i提供票_日付リスト(x)
                If i提供票_日付リスト(x) Then Exit For
            Next
            For x = 31 To 1 Step -1
                Me.m提供票日付リスト(x) = i提供票_日付リスト(x)
                If i提供票_日付リスト(x) Then Exit For
            Next
        End If
#End Region

#Region " 日付リスト作成 "
        For x = 1 To 31
            m要介護度リスト(x) = riyosyaInf.保険証情報.要介護リスト(x)
        Next
#End Region

#Region " 個別リハビリ 用 日付リスト作成 "
        ' With no stored day string, every day from the start date's day to the end date's day
        ' takes the same value, selected when 個別リハ begins with "2". Otherwise the string has one
        ' leading filler character, so day d sits at position d+1 and "1" means selected: " 11.."
        ' marks days 1 and 2.
        If "" = iスケジュールデータ.個別リハ_日付リスト Then
            Dim 開始日 As Integer = fc.d日付関係.日付D_Int(iスケジュールデータ.サービス開始_日時)
            Dim 終了日 As Integer = fc.d日付関係.日付D_Int(iスケジュールデータ.サービス終了_日時)
            For x = 開始日 To 終了日
                Me.m個別リハ用日付リスト(x) = ("2" = Mid(iスケジュールデータ.個別リハ, 1, 1))
            Next
        Else
            For x = 1 To 31
                Me.m個別リハ用日付リスト(x) = ("1" = Mid(iスケジュールデータ.個別リハ_日付リスト, x + 1, 1))
            Next
        End If
#End Region
    End Sub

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

    ''' <summary>
    ''' This screen has no start or end time inputs, so the base class receives Nothing for both
    ''' time controls.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_text開始時間 As MyTime
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_text終了時間 As MyTime
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl時間間隔 As System.Windows.Forms.Label
        Get
            Return クライアントForm.lblDuration
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl開始日 As My3Dパネル
        Get
            Return クライアントForm.lbl期間_開始日
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl終了日 As My3Dパネル
        Get
            Return クライアントForm.lbl期間_終了日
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

    Public Overrides ReadOnly Property 画面_送迎加算_送迎 As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio送迎_送迎
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_送迎加算_迎えのみ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio送迎_迎えのみ
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_送迎加算_送りのみ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio送迎_送りのみ
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_送迎加算_なし As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio送迎_なし
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_療養食加算 As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.chk療養食加算
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_認知症緊急対応加算 As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.chk認知症行動心理症状緊急対応加算
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_若年性認知症利用者受入加算 As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.chk若年性認知症ケア加算
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_減算指定_なし As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio減算_なし
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_減算指定_定員超過 As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio減算_定員超過
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_減算指定_職員欠員 As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio減算_職員欠員
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_居住の種類 As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb居住の種類
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_ユニットケア未体制 As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.chkユニットケア体制未整備
        End Get
    End Property

    ''' <summary>
    ''' Generically named form controls are mapped to their roles only through these getters;
    ''' renaming or replacing such a control on the form must be mirrored here.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_基準型 As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton5
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_減算型 As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton2
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_夜勤職員配置加算 As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox2
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_30日超スケジュール As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.chk30日超過スケジュール
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_事業所提供地域 As System.Windows.Forms.Panel
        Get
            Return クライアントForm.Panel5
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton395
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton394
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton393
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅲ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton91
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_日帰りショート As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.chk日帰りショート
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_日帰り_4H未満 As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton4
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_日帰り_6H未満 As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton3
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_日帰り_8H未満 As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_なし As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton11
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅰ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton10
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅱ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton9
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅲ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton8
        End Get
    End Property

    Public Overrides ReadOnly Property 週間データ用_曜日 As String
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Builds a fresh schedule for the given period from the current schedule's settings, with the
    ''' care level taken from m要介護度リスト at the start date's day; for example, a start on day 12 uses
    ''' the level stored for day 12. Every other value is passed through unchanged.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(サービス開始日時 As Date, サービス終了日時 As Date, jjV2 As cCashJigyosyo) As c請求_基本
        Dim wServiceKikanSC As cNew月間スケジュール22_短期老健 = Nothing
        Dim m要介護度 As String
        With CType(mData.スケジュールデータ, cNew月間スケジュール22_短期老健)
            m要介護度 = m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))

            wServiceKikanSC = New cNew月間スケジュール22_短期老健(fc.ToInt(.サービス種類, False),
                                                                True,
                                                                .更新キー,
                                                                jjV2,
                                                                mData.請求_利用者情報.公費リスト,
                                                                サービス開始日時, サービス終了日時,
                                                                m要介護度,
                                                                .居住の種類,
                                                                .リハビリ強化, .個別リハ, .個別リハ_日付リスト,
                                                                .認知症ケア, .有無_日帰りショート,
                                                                .療養食, .送迎, .夜勤職員配置加算,
                                                                .認知症行動心理症状緊急対応, .有無_30日超過, .対象_XX_減算指定, .夜勤勤務条件基準外, .ユニットケア体制未整備, .体制維持,
                                                                .対象_XX_サービス提供体制強化, .Is若年性認知症利用者受入加算,
                                                                .緊急短期入所受入加算, .重度療養管理加算,
                                                                加算_介護職員処遇改善加算)

        End With
        Return wServiceKikanSC
    End Function

    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            ' InitContorols runs before 初期表示処理 so that the controls are prepared before schedule
            ' values are loaded into them.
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

    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        ' Always accepts, because this screen performs no validation of its own at this point.
        Return True
    End Function

    ''' <summary>
    ''' Reports a mismatch only when the office's 認知症ケア加算 setting begins with "1" while the checkbox
    ''' is checked. errItems is always replaced with a new list, and the result stays True unless
    ''' that one message was added.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        fc._Assert(iキャッシュ_データ Is Nothing = False, "プロパティ確認：事業所情報がNothing")
        errItems = New List(Of String)

        事業所情報_プロパティ_確認 = True
        Dim 項目X As String = "減算指定"
        With iキャッシュ_データ
            If "1" = Mid(.詳細_短期老健_認知症ケア加算, 1, 1) Then
                If クライアントForm.chk認知症ケア加算.Checked Then
                    errItems.Add(Edit事業所プロパティMsg("認知症ケア加算", "なし"))
                    事業所情報_プロパティ_確認 = False
                End If
            End If
        End With
    End Function

    ''' <summary>
    ''' Loads the stored schedule into the controls while handlers are silent, then enables the
    ''' handlers, draws the rehab calendar and runs the first recalculation.
    ''' </summary>
    Public Sub 初期表示処理()
        Dim wScheduleData As cNew月間スケジュール22_短期老健
        With クライアントForm
            wScheduleData = CType(mData.スケジュールデータ, cNew月間スケジュール22_短期老健)
            ' With an office key present, the cached office defaults are stored; because the flag
            ' is still True, that call returns before it touches the checkboxes.
            If "" <> wScheduleData.FK_事業所 Then
                Dim jjV2 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(wScheduleData.FK_事業所)
                クライアントForm_事業所選択後のデフォルト値を設定(jjV2)
            End If
            ' The checkboxes are set from the schedule's values that begin with "2" while the flag
            ' is True, so their CheckedChanged handlers return at once and raise no warning and no
            ' recalculation.
            .chkリハビリテーション機能強化加算.Checked = ("2" = Mid(wScheduleData.リハビリ強化, 1, 1))
            .chk認知症ケア加算.Checked = ("2" = Mid(wScheduleData.認知症ケア, 1, 1))
            .chk療養体制維持特別加算.Checked = ("2" = Mid(wScheduleData.体制維持, 1, 1))
            .chk緊急短期入所受入加算.Checked = ("2" = Mid(wScheduleData.緊急短期入所受入加算, 1, 1))
            .CheckBox4.Checked = ("2" = Mid(wScheduleData.重度療養管理加算, 1, 1))


            初期表示_共通(m提供票日付リスト)


            ' Handlers become live from this point; the rehab calendar is drawn and the
            ' recalculation that follows brings the schedule in line with the loaded controls.
            mIsScreen2Dataの処理中 = False
            With .MyCalendar1
                ._MyIs日付複数選択可 = True
                Me.show個別リハ_カレンダー()
            End With

            InvokeScreen2Data()
        End With

        m事業所リスト.RefreshJigyosyoList()
    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean
        ' A nested call, for example from a CheckedChanged raised during recalculation, returns
        ' True without doing anything.
        If mIsScreen2Dataの処理中 Then Return True
        mIsScreen2Dataの処理中 = True


        MyBase.InvokeScreen2Data()
        Dim wサービスコード As String = ""
        Dim W個別リハ用日付リスト() As Boolean
        With CType(mData.スケジュールデータ, cNew月間スケジュール22_短期老健)
            ' Each value defaults to "1.なし" and becomes "2.あり" only when its box is checked; 個別リハ
            ' is always written as "1.なし" because the per-day selection is stored in 個別リハ_日付リスト
            ' instead.
            Dim _リハビリ強化 As String = "1.なし"
            Dim _個別リハビリ As String = "1.なし"
            Dim _認知症ケア加算 As String = "1.なし"
            Dim _体制維持 As String = "1.なし"
            Dim _緊急短期入所受入加算 As String = "1.なし"
            Dim _重度療養管理加算 As String = "1.なし"

            With クライアントForm
                .btnOK.Enabled = False
                If .chkリハビリテーション機能強化加算.Checked Then _リハビリ強化 = "2.あり"
                If .chk認知症ケア加算.Checked Then _認知症ケア加算 = "2.あり"
                If .chk療養体制維持特別加算.Checked Then _体制維持 = "2.あり"
                ' This list is indexed from 1 to 31 below, so the calendar's selected-day list
                ' must have at least 32 entries.
                W個別リハ用日付リスト = .MyCalendar1._My選択日リスト
                If .chk緊急短期入所受入加算.Checked Then _緊急短期入所受入加算 = "2.あり"
                If .CheckBox4.Checked Then _重度療養管理加算 = "2.あり"
            End With

            .リハビリ強化 = _リハビリ強化
            .個別リハ = _個別リハビリ
            .認知症ケア = _認知症ケア加算
            .体制維持 = _体制維持
            .緊急短期入所受入加算 = _緊急短期入所受入加算
            .重度療養管理加算 = _重度療養管理加算
            ' Rebuilt from scratch as one leading space plus one character per day, "1" for
            ' selected and "." otherwise: with days 2 and 4 selected the result is " .1.1"
            ' followed by 27 dots.
            .個別リハ_日付リスト = " "
            For day As Integer = 1 To 31
                If W個別リハ用日付リスト(day) Then
                    .個別リハ_日付リスト &= "1"
                Else
                    .個別リハ_日付リスト &= "."
                End If
            Next
            .サービスコード = wサービスコード
        End With

        Dim 編集エラーメッセージ As String = ""
        If "" <> 編集エラーメッセージ Then
            CType(mData.スケジュールデータ, cNew月間スケジュール22_短期老健).ErrMsg = 編集エラーメッセージ
            With クライアントForm
                .lblMsg.Text = 編集エラーメッセージ
                .lbl単位数.Text = ""
                .picタイトル.Refresh()
            End With
        Else
            ' The recalculated schedule replaces mData.スケジュールデータ, so later reads through mData see
            ' the new object.
            mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
        End If

        ' Cleared at the end so that the next user edit can trigger another recalculation.
        mIsScreen2Dataの処理中 = False

        Return True
    End Function

    ''' <summary>
    ''' After the base OK processing, days outside the service period are blanked to ".", so "1"
    ''' survives only inside that period. For example, with the period running from day 5 to day 7
    ''' and "1" on days 3, 5 and 6, only days 5 and 6 keep their "1".
    ''' </summary>
    Public Overrides Sub btnOK_Click_Extra()
        MyBase.btnOK_Click_Extra()
        With CType(mData.スケジュールデータ, cNew月間スケジュール22_短期老健)
            Dim w個別リハ_日付リスト As String = " "
            For day As Integer = 1 To 31
                If fc.d日付関係.日付D_Int(.サービス開始_日時) <= day AndAlso day <= fc.d日付関係.日付D_Int(.サービス終了_日時) Then
                    w個別リハ_日付リスト &= Mid(.個別リハ_日付リスト, day + 1, 1)
                Else
                    w個別リハ_日付リスト &= "."
                End If
            Next
            .個別リハ_日付リスト = w個別リハ_日付リスト

        End With
    End Sub

    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
        ' The defaults are stored before the early exit, so the warnings compare against the
        ' current office even when this runs during loading.
        m施設区分 = jjV2.詳細_短期老健_施設区分
        mリハビリ強化_デフォルト値 = jjV2.詳細_H15_短期老健_リハ強化
        m認知症ケア_デフォルト値 = jjV2.詳細_短期老健_認知症ケア加算
        Me.m体制維持_デフォルト値 = jjV2.詳細_短期老健_療養体制維持特別加算
        If mIsScreen2Dataの処理中 Then Exit Sub

        With クライアントForm
            ' These assignments raise CheckedChanged, so once handlers are live, each box whose
            ' state changes runs クライアントForm_Value_Changed and a recalculation.
            .chkリハビリテーション機能強化加算.Checked = ("2" = Mid(mリハビリ強化_デフォルト値, 1, 1))
            ' 認知症ケア is only ever cleared here: it is unchecked when the default does not read as 2
            ' through fc.ToInt, and otherwise its current state is kept.
            .chk認知症ケア加算.Checked = IIf(2 <> fc.ToInt(m認知症ケア_デフォルト値, False), False, .chk認知症ケア加算.Checked)
            .chk療養体制維持特別加算.Checked = ("2" = Mid(Me.m体制維持_デフォルト値, 1, 1))
        End With
    End Sub
#Region " プロパティ値の変更通知 "
    ''' <summary>
    ''' Shared CheckedChanged handler that warns when a 加算 is checked against an office default not
    ''' beginning with "2", but only when an office is set. It also blocks the exclusive pairs, then
    ''' recalculates and refreshes the office list. Unchecking a box never produces a warning.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(sender As Object, e As EventArgs)
        If mIsScreen2Dataの処理中 Then Return
        With クライアントForm
#Region "リハビリテーション機能強化加算"
            If sender.Equals(.chkリハビリテーション機能強化加算) Then
                If .chkリハビリテーション機能強化加算.Checked Then
                    If "2" <> Mid(mリハビリ強化_デフォルト値, 1, 1) Then
                        If "" <> Me.mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「リハビリテーション機能強化(" & mリハビリ強化_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If
#End Region

#Region "認知症ケア加算"
            If sender.Equals(.chk認知症ケア加算) Then
                If .chk認知症ケア加算.Checked Then
                    If "2" <> Mid(m認知症ケア_デフォルト値, 1, 1) Then
                        If "" <> Me.mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「認知症ケア(" & m認知症ケア_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If
#End Region

#Region "療養体制維持特別加算"
            If sender.Equals(.chk療養体制維持特別加算) Then
                If .chk療養体制維持特別加算.Checked Then
                    If "2" <> Mid(m体制維持_デフォルト値, 1, 1) Then
                        If "" <> Me.mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「療養体制維持特別加算(" & m体制維持_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If
#End Region
            ' Unchecking the newly checked box raises CheckedChanged again, so this handler
            ' re-enters with the box unchecked and recalculates; the outer call then recalculates
            ' a second time.
            If sender.Equals(クライアントForm.chk緊急短期入所受入加算) Then
                If クライアントForm.chk緊急短期入所受入加算.Checked Then
                    If クライアントForm.chk認知症行動心理症状緊急対応加算.Checked Then
                        MsgBox("緊急短期入所受入加算と、認知症行動・心理症状緊急対応加算は、同時には算定できません。")
                        クライアントForm.chk緊急短期入所受入加算.Checked = False
                    End If
                End If
            End If
            ' Both conflicts are tested in turn, so when 緊急短期入所受入加算 and 若年性認知症ケア加算 are both
            ' checked, two messages appear and the box ends up unchecked.
            If sender.Equals(クライアントForm.chk認知症行動心理症状緊急対応加算) Then
                If クライアントForm.chk認知症行動心理症状緊急対応加算.Checked Then
                    If クライアントForm.chk緊急短期入所受入加算.Checked Then
                        MsgBox("緊急短期入所受入加算と、認知症行動・心理症状緊急対応加算は、同時には算定できません。")
                        クライアントForm.chk認知症行動心理症状緊急対応加算.Checked = False
                    End If
                    If クライアントForm.chk若年性認知症ケア加算.Checked Then
                        MsgBox("若年性認知症利用者受入加算加算と、認知症行動・心理症状緊急対応加算は、同時には算定できません。")
                        クライアントForm.chk認知症行動心理症状緊急対応加算.Checked = False
                    End If
                End If
            End If
            If sender.Equals(クライアントForm.chk若年性認知症ケア加算) Then
                If クライアントForm.chk若年性認知症ケア加算.Checked Then
                    If クライアントForm.chk認知症行動心理症状緊急対応加算.Checked Then
                        MsgBox("認知症行動・心理症状緊急対応加算と、若年性認知症利用者受入加算は、同時には算定できません。")
                        クライアントForm.chk若年性認知症ケア加算.Checked = False
                    End If
                End If
            End If


        End With
        InvokeScreen2Data()
        m事業所リスト.RefreshJigyosyoList()
    End Sub
#End Region

#Region " イベント設定 "
    ''' <summary>
    ''' Wires the 加算 checkboxes to the shared handler, and the rehab calendar and the whole-period
    ''' checkbox to their own handlers.
    ''' </summary>
    Private Sub AddHandler_Sub()
        'リハビリテーション機能強化加算
        AddHandler クライアントForm.chkリハビリテーション機能強化加算.CheckedChanged, AddressOf クライアントForm_Value_Changed

        '認知症ケア加算
        AddHandler クライアントForm.chk認知症ケア加算.CheckedChanged, AddressOf クライアントForm_Value_Changed

        '療養体制維持特別加算
        AddHandler クライアントForm.chk療養体制維持特別加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        ' MyCalendar1 holds the per-day individual rehab selection; a click there only triggers
        ' recalculation, which reads the selection back.
        AddHandler クライアントForm.MyCalendar1._MyClick, AddressOf クライアントForm_MyCalendar_Click

        '個別リハ_期間内全て加算
        AddHandler クライアントForm.chk期間内を全て加算.CheckedChanged, AddressOf クライアントForm_個別リハ_期間内全て加算

        '緊急入所
        AddHandler クライアントForm.chk緊急短期入所受入加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk認知症行動心理症状緊急対応加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk若年性認知症ケア加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.CheckBox4.CheckedChanged, AddressOf クライアントForm_Value_Changed
    End Sub
#End Region

#Region " カレンダークリック/Enter/Leave/TextChanged/月移動 "
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(sender As Object, e As System.EventArgs)
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        ' The base class handles the change first; recalculation runs only after initial display
        ' has cleared the flag.
        If mIsScreen2Dataの処理中 = False Then InvokeScreen2Data()
    End Sub

    Public Overrides Sub クライアントForm_Clickカレンダー日付(sender As MyCalendar, clickDate As Date, dayList() As Boolean)
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If mIsScreen2Dataの処理中 Then Return
        ' Recalculation runs before show個別リハ_カレンダー because the latter reads the service dates and
        ' the day string from mData.スケジュールデータ, which the recalculation replaces.
        InvokeScreen2Data()
        Me.show個別リハ_カレンダー()
    End Sub
    Private Sub クライアントForm_MyCalendar_Click(sender As MyCalendar, clickDate As Date, dayList() As Boolean)
        If mIsScreen2Dataの処理中 Then Return
        InvokeScreen2Data()
    End Sub

#End Region

    ''' <summary>
    ''' Acts only when the box becomes checked, so unchecking leaves existing selections in place,
    ''' and it needs both service dates. For a period running from day 10 to day 14, days 10–14 are
    ''' set True, the calendar is redrawn, and the recalculation writes them into 個別リハ_日付リスト.
    ''' </summary>
    Private Sub クライアントForm_個別リハ_期間内全て加算(sender As Object, e As EventArgs)
        If mIsScreen2Dataの処理中 Then Exit Sub
        Dim OneCheck As CheckBox = CType(sender, CheckBox)
        If OneCheck.Checked = False Then Exit Sub
        If mAdo.isNullDate(mData.スケジュールデータ.サービス開始_日時) OrElse mAdo.isNullDate(mData.スケジュールデータ.サービス終了_日時) Then
            MsgBox("開始日と終了日を設定してください")
            Exit Sub
        End If
        Dim day開始 As Integer = fc.d日付関係.日付D_Int(mData.スケジュールデータ.サービス開始_日時)
        Dim day終了 As Integer = fc.d日付関係.日付D_Int(mData.スケジュールデータ.サービス終了_日時)
        Dim day As Integer
        For day = day開始 To day終了
            m個別リハ用日付リスト(day) = True
        Next
        show個別リハ_カレンダー()
        InvokeScreen2Data()
    End Sub
    ''' <summary>
    ''' Days inside the service period are set True in the list passed as _My無効日付リスト and keep their
    ''' in-memory selection, while days outside are reloaded from the stored day string. For a
    ''' period of days 5–7 and a stored string " 1.1" followed by dots, days 5–7 are flagged and
    ''' days 1 and 3 become selected. If either date is missing, no day is flagged and the selection
    ''' is left unchanged.
    ''' </summary>
    Private Sub show個別リハ_カレンダー()
        Dim wScheduleData As cNew月間スケジュール22_短期老健 = CType(mData.スケジュールデータ, cNew月間スケジュール22_短期老健)
        With クライアントForm.MyCalendar1
            Dim 無効日付リスト(31) As Boolean
            If mAdo.isNullDate(wScheduleData.サービス開始_日時) = False AndAlso mAdo.isNullDate(wScheduleData.サービス終了_日時) = False Then
                Dim day As Integer
                For day = 1 To 31
                    If fc.d日付関係.日付D_Int(wScheduleData.サービス開始_日時) <= day AndAlso day <= fc.d日付関係.日付D_Int(wScheduleData.サービス終了_日時) Then
                        無効日付リスト(day) = True
                    Else
                        If "1" = Mid(wScheduleData.個別リハ_日付リスト, day + 1, 1) Then
                            m個別リハ用日付リスト(day) = True
                        Else
                            m個別リハ用日付リスト(day) = False
                        End If
                    End If
                Next
            End If
            ._My無効日付リスト = 無効日付リスト

            ' The calendar opens on the first day of the billing month taken from the user's
            ' billing information.
            ._Myデフォルト年月 = Me.請求_利用者情報().請求年月_月初
            ._My選択日リスト = m個別リハ用日付リスト
        End With
    End Sub

End Class
