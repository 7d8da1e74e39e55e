' Runs the balloon editor for one monthly outpatient rehabilitation schedule entry. It connects
' the f吹き出し_16_通所リハ form to the common base screen, loads the stored schedule codes into the
' controls, and writes the controls back into mData.スケジュールデータ whenever something changes. The
' constructor wires the handlers and prepares the per-day lists. クライアントForm_Myプログラム開始 then fills
' the combos and calls 初期表示処理, and after that most control events go through InvokeScreen2Data,
' which rebuilds the schedule and its unit count. All of these methods share the flag
' mIsScreen2Dataの処理中. While it is True, handler work and recomputation are skipped, which lets the
' initial load set many controls without a chain of recalculations. The facility chosen through
' クライアントForm_事業所選択後のデフォルト値を設定 decides which additions start ticked and which unit time slots are
' offered.
Imports VB = Microsoft.VisualBasic

''' <summary>
''' Stored yes/no codes have the form "N.label": a first character of 2 (or 3 for the
''' one-to-three-month choice) means on, and 1 means off. Most methods test only that first
''' character with Mid(...,1,1).
''' </summary>
Public Class c吹き出し_月間_16_通所リハ
    Inherits c吹き出し_画面_共通
    ''' <summary>
    ''' The form created in the constructor is also registered as Run.クライアントForm. クライアントForm_Nothing
    ''' releases it.
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_16_通所リハ
    Public mData As c吹き出し_データ_共通
    ''' <summary>
    ''' Indexed by day of month 1..31; index 0 is never filled. Createサービス種類別スケジュール reads the care
    ''' level for the service start date from this array.
    ''' </summary>
    Dim m要介護度リスト(31) As String
    ''' <summary>
    ''' Sized 0..31 in the constructor. Days 1..31 are copied only when the caller supplies a
    ''' provision-slip day list, and the array is handed to 初期表示_共通.
    ''' </summary>
    Dim m提供票日付リスト() As Boolean
    Dim m対象年月1日 As Date '画面を表示する対象年月の月初めの日付

    ''' <summary>
    ''' When this is True in service-provision mode, 初期表示処理 runs check日常生活上の世話, so a new entry gets
    ''' its daily-care tick from the time rule.
    ''' </summary>
    Dim mIs新規スケジュール As Boolean

    ''' <summary>
    ''' Replaced only when the caller passes a list; otherwise it stays the empty list created here.
    ''' </summary>
    Private m月間スケジュール_リスト As New List(Of c月間DB_データ)

    '画面項目の初期値
    Private mIsScreen2Dataの処理中 As Boolean = True
    Private m施設区分_デフォルト値 As String

    Private m開始時間_デフォルト値 As Date
    Private m終了時間_デフォルト値 As Date
    ''' <summary>
    ''' The three unit time pairs come from the facility cache. They feed the unit radio labels in
    ''' Set単位別提供時間 and the times copied by the unit radio handler.
    ''' </summary>
    Private m単位1_提供時間_開始_デフォルト値 As Date
    Private m単位1_提供時間_終了_デフォルト値 As Date
    Private m単位2_提供時間_開始_デフォルト値 As Date
    Private m単位2_提供時間_終了_デフォルト値 As Date
    Private m単位3_提供時間_開始_デフォルト値 As Date
    Private m単位3_提供時間_終了_デフォルト値 As Date
    ''' <summary>
    ''' Only its first character is tested. A "2" lets check日常生活上の世話 tick daily care for 480 minutes
    ''' or more, and it stops Value_Changed from warning about a manual tick.
    ''' </summary>
    Private m時間延長体制_デフォルト値 As String
    Private m減算区分_デフォルト値 As String

    ''' <summary>
    ''' These four facility codes are compared by their first character. "2" makes the matching
    ''' addition a default tick, and anything else makes Value_Changed warn when the box is ticked
    ''' by hand.
    ''' </summary>
    Private m入浴介助_デフォルト値 As String
    Private m栄養マネジメント_デフォルト値 As String
    Private m認知症短期集中リハビリ_デフォルト値 As String
    Private m口腔機能_デフォルト値 As String

    ''' <summary>
    ''' Per-day record arrays filled by c吹き出し_月間_15_通所介護.s_Check通所系_記録関連 in the constructor. m記録_〆
    ''' is indexed by day number in クライアントForm_Clickカレンダー日付_クリック前 and may be Nothing.
    ''' </summary>
    Private m記録_〆() As cデータ_サービス開始終了記録
    Private m記録_入浴介助加算() As cデータ_入浴記録
    ''' <summary>
    ''' When True, 初期表示処理 disables the start and end times, Panel7 and the daily-care box.
    ''' </summary>
    Private mIs記録による日付Disable As Boolean
    Private mIs記録による入浴介助加算Disable As Boolean
    Private m記録_機能訓練加算() As cデータ_機能訓練記録01_基本
    Private mIs記録による機能訓練加算Disable As Boolean


	'.........................................................................................
	Public Sub New(ByRef iスケジュールデータ As c月間スケジュール16_通所リハ, ByRef riyosyaInf As c請求_利用者情報,
                   ByRef i提供票_日付リスト() As Boolean, ByVal i中山間地域利用者リスト As List(Of String),
                   ByVal iスケジュール内全事業所リスト As List(Of String), ByVal is新規スケジュール As Boolean,
				   Optional ByVal i月間スケジュール_リスト As List(Of c月間DB_データ) = Nothing)
        ' Without a list argument, the field keeps the empty list from its initialiser.
        If (Not i月間スケジュール_リスト Is Nothing) Then m月間スケジュール_リスト = i月間スケジュール_リスト
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = ToInt(iスケジュールデータ.サービス種類, False)
        クライアントForm = New f吹き出し_16_通所リハ
        ' The form currently registered in Run is saved before the new form takes its place.
        Run.SaveクライアントForm = Run.クライアントForm
		Run.クライアントForm = クライアントForm

        ' Handlers are attached before any control is set. The guarded ones stay inert because
        ' mIsScreen2Dataの処理中 is still True.
        Call AddHandler_Sub()
		' mData holds the base class control list, the user information and the incoming schedule.
		' Later methods read and replace mData.スケジュールデータ.
		mData = New c吹き出し_データ_共通(MyBase.CreateControlList(), riyosyaInf, iスケジュールデータ, Nothing)
        mIs新規スケジュール = is新規スケジュール
        ' Fills the record arrays and their disable flags for this user, service type and start
        ' date, and also receives the calendar control.
        c吹き出し_月間_15_通所介護.s_Check通所系_記録関連(riyosyaInf, i提供票_日付リスト, iスケジュールデータ.intサービス種類, iスケジュールデータ.サービス開始_日時, _
                        m記録_〆, mIs記録による日付Disable, _
                        m記録_入浴介助加算, mIs記録による入浴介助加算Disable, _
                        m記録_機能訓練加算, mIs記録による機能訓練加算Disable, _
                        クライアントForm.dateカレンダー)

		チェック用中山間地域利用者リスト = i中山間地域利用者リスト
        チェック用スケジュール内全事業所リスト = iスケジュール内全事業所リスト


        ' VB.Day(Date.MaxValue) is 31, the last day of December 9999. The array therefore covers
        ' indexes 0..31, so day numbers index it directly.
        ReDim Me.m提供票日付リスト(VB.Day(Date.MaxValue))
        ' When a provision-slip day list is given, the calendar is locked and days 1..31 are
        ' copied. The caller's array must then have at least 32 elements.
        If i提供票_日付リスト Is Nothing = False Then
            Me.クライアントForm.dateカレンダー.Enabled = False
            For wkループカウンタ As Integer = 1 To 31
                Me.m提供票日付リスト(wkループカウンタ) = i提供票_日付リスト(wkループカウンタ)
            Next
        End If
        For wkループカウンタ As Integer = 1 To 31
            Me.m要介護度リスト(wkループカウンタ) = riyosyaInf.保険証情報.要介護リスト(wkループカウンタ)
        Next
        Me.m対象年月1日 = riyosyaInf.請求年月_月初

        '回数コンボボックス入力用設定
        For wkループカウンタ As Integer = 1 To 7
            Dim w回数情報 As cComboData
            If wkループカウンタ = 1 Then
                ' Item 1 shows なし with key "1.なし". Item k (2..7) shows a space and the full-width
                ' count k-1; for example, k=3 shows " ２回" with key "3.2回". Each key's leading
                ' number is therefore one more than the count it stands for.
                w回数情報 = New cComboData("なし", "1." & "なし")
            Else
                w回数情報 = New cComboData( _
                    " " & StrConv(wkループカウンタ - 1, VB.VbStrConv.Wide) & "回", _
                    wkループカウンタ & "." & wkループカウンタ - 1 & "回")
            End If
            Me.クライアントForm.ComboBox2.Items.Add(w回数情報)
        Next
        ' Selecting index 0 means SelectedItem is never Nothing when InvokeScreen2Data casts it.
        Me.クライアントForm.ComboBox2.SelectedIndex = 0 '初期値設定
        Me.クライアントForm.ComboBox2.DropDownWidth = Me.クライアントForm.ComboBox2.Width
	End Sub
	'.........................................................................................
	Public Overrides ReadOnly Property 画面_base背景() As System.Windows.Forms.PictureBox
		Get
			' Each overriding property hands the base class the matching control on this form, so
			' the common code works on these controls directly.
			Return Me.クライアントForm.base背景
		End Get
	End Property
	'.........................................................................................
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
	'.........................................................................................
	Public Overrides ReadOnly Property 画面_dateカレンダー() As MyCalendar
		Get
			Return Me.クライアントForm.dateカレンダー
		End Get
	End Property
	'.........................................................................................
	Public Overrides ReadOnly Property 画面_text開始時間() As MyTime
		Get
			Return Me.クライアントForm.time開始時間
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_text終了時間() As MyTime
		Get
			Return Me.クライアントForm.time終了時間
		End Get
	End Property
    Public Overrides ReadOnly Property 画面_lbl時間間隔() As Label
        Get
            Return Me.クライアントForm.lblDuration
        End Get
    End Property
    '.........................................................................................
    Public Overrides ReadOnly Property 画面_lbl開始日() As My3Dパネル
        Get
            ' This form has no start-date or end-date panel, so the base class receives Nothing
            ' for both.
            Return Nothing
        End Get
    End Property
	'.........................................................................................
	Public Overrides ReadOnly Property 画面_lbl終了日() As My3Dパネル
		Get
			Return Nothing
		End Get
	End Property
	'.........................................................................................
	Public Overrides ReadOnly Property 画面_lblMsg() As System.Windows.Forms.Label
		Get
			Return Me.クライアントForm.lblMsg
		End Get
	End Property
	'.........................................................................................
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
	'.........................................................................................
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
    Public Overrides ReadOnly Property 画面_ツールチップ() As System.Windows.Forms.ToolTip
        Get
            Return Me.クライアントForm.ToolTip1
        End Get
    End Property
    '.........................................................................................
    Public Overrides ReadOnly Property 画面_若年性認知症利用者受入加算() As System.Windows.Forms.CheckBox
        Get
            Return Me.クライアントForm.chk若年性認知症ケア加算
        End Get
    End Property
    '.........................................................................................
    Public Overrides ReadOnly Property 画面_減算指定_なし() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.radio減算_なし
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_職員欠員() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.radio減算_職員欠員
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_定員超過() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.radio減算_定員超過
        End Get
    End Property
    '.........................................................................................
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton395
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton394
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton393
        End Get
    End Property
    '.........................................................................................
    Public Overrides ReadOnly Property 画面_事業所提供地域() As Panel
        Get
            ' Panel5 and CheckBox4 are the area panel and the user checkbox for this form.
            Return Me.クライアントForm.Panel5
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_中山間地域利用者() As System.Windows.Forms.CheckBox
        Get
            Return Me.クライアントForm.CheckBox4
        End Get
    End Property
    '.........................................................................................
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_なし() As RadioButton
        Get
            ' RadioButton1 to RadioButton4 map to none, I, II and III, in that order.
            Return Me.クライアントForm.RadioButton1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅰ() As RadioButton
        Get
            Return Me.クライアントForm.RadioButton2
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅱ() As RadioButton
        Get
            Return Me.クライアントForm.RadioButton3
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅲ() As RadioButton
        Get
            Return Me.クライアントForm.RadioButton4
        End Get
    End Property
    '.........................................................................................
    Public Overrides ReadOnly Property 画面_通所_送迎減算() As System.Windows.Forms.CheckBox
        Get
            Return Me.クライアントForm.CheckBox5
        End Get
    End Property
	Public Overrides ReadOnly Property 週間データ用_曜日() As String
		Get
			' The schedule data is always a type 16 schedule here, so the cast exposes its weekday
			' field.
			Return CType(Me.mData.スケジュールデータ, c月間スケジュール16_通所リハ).週間データ用_曜日
		End Get
	End Property
	'.........................................................................................
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As System.DateTime, ByVal サービス終了日時 As System.DateTime, ByVal jjV2 As cCashJigyosyo) As c請求_基本
		Dim w月間スケジュール As c月間スケジュール16_通所リハ = Nothing
		
		Dim w請求情報 As c月間スケジュール16_通所リハ = Me.mData.スケジュールデータ
		' The start date is turned into an index of m要介護度リスト by d日付関係.日付D_Int, so each built
		' schedule carries the care level stored for that day.
		Dim where要介護度 As String = m要介護度リスト(d日付関係.日付D_Int(サービス開始日時))
        ' Every addition code is taken from mData.スケジュールデータ as the controls last wrote it. The
        ' transport reduction and staff-pay addition instead come from base-class properties, with
        ' the reduction converted from a Boolean into the "2.あり"/"1.なし" code form.
        w月間スケジュール = New c月間スケジュール16_通所リハ(ToInt(w請求情報.サービス種類, False), True, w請求情報.更新キー, jjV2, Me.mData.請求_利用者情報.公費リスト, _
                                                   サービス開始日時, _
												   サービス終了日時, _
												   where要介護度, _
												   w請求情報.有無_日常生活上の世話, _
												   w請求情報.有無_訪問指導, _
												   w請求情報.有無_入浴介助, _
												   w請求情報.有無_リハビリ管理, _
												   w請求情報.短期集中リハビリ, _
												   w請求情報.有無_栄養マネジメント, _
												   w請求情報.有無_口腔機能向上, _
                                                   w請求情報.対象_XX_減算指定, _
												   w請求情報.退院日, _
                                                   w請求情報.指定済み_訪問指導加算_FK_事業所, _
                                                   w請求情報.有無_認知症短期集中リハビリ, _
                                                   w請求情報.回数_個別リハビリ, _
                                                   w請求情報.有無_理学療法士体制強化, _
                                                   w請求情報.対象_XX_サービス提供体制強化, _
								                   w請求情報.Is中山間地域_利用者加算, _
                                                   w請求情報.Is若年性認知症利用者受入加算, _
                                                   w請求情報.有無_重度療養管理加算, _
                                                   IIf(加算_通所_送迎減算, "2." & "あり", "1." & "なし"), _
                                                   加算_介護職員処遇改善加算, _
                                                   w請求情報.摘要_重度療養加算_利用者の状態)
		
		Return w月間スケジュール
	End Function
	'.........................................................................................
    Public Overrides Sub クライアントForm_Myプログラム開始()

        '重度療養管理加算関連--------------------------
        For Each w利用者の状態 As cComboData In cV4_請求_基本.f_make重度療養管理加算_摘要()
            Me.クライアントForm.ComboBox1.Items.Add(w利用者の状態)
        Next
        Me.クライアントForm.ComboBox1.DropDownWidth = 400
        '-----------------------------------------------

		Call Me.InitContorols()
		' Weekly mode gets its own control setup; in monthly mode the calendar is shown.
		If Me.データ_週間or月間 = en.吹き出し_週間or月間.週間 Then
			Call Me.InitControls_週間()
		Else
			Me.クライアントForm.dateカレンダー.Visible = True
		End If
        Call Me.初期表示処理()
    End Sub
	'.........................................................................................
	Public Overrides Sub クライアントForm_Nothing()
		Me.クライアントForm = Nothing
	End Sub
	'.........................................................................................
	Public Overrides Function Getデータ_基本() As cデータ_基本
		Return Me.mData
	End Function
	'.........................................................................................
	Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
		Return Me.クライアントForm
	End Function
	'.........................................................................................
	Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
		' No screen-level validation is done here; the result is always True.
		Return True
	End Function
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        _Assert(Not iキャッシュ_データ Is Nothing, "プロパティ確認：事業所情報がNothing")
        ' errItems is replaced by a new list, so the caller receives only this call's messages.
        ' The result is False if any of the four checks fails.
        errItems = New List(Of String)
        Dim ret As Boolean = True
        Dim wItemName As String = "減算指定"
        With CType(Me.mData.スケジュールデータ, c月間スケジュール16_通所リハ)
            With iキャッシュ_データ
                ' For example, a facility bath code starting with "1" (none) together with a
                ' ticked bath box adds one message and sets the result to False.
                If "1" = Mid(.詳細_通所リハ_入浴介助, 1, 1) Then
                    If Me.クライアントForm.chk入浴介助加算.Checked Then
                        errItems.Add(Edit事業所プロパティMsg("入浴介助体制", "なし"))
                        ret = False
                    End If
                End If
                If "1" = Mid(.詳細_通所リハ_認知症短期集中リハビリテーション加算, 1, 1) Then
                    If Me.クライアントForm.chk認知症短期集中リハビリ加算.Checked Then
                        errItems.Add(Edit事業所プロパティMsg("認知症短期集中リハビリテーション加算", "なし"))
                        ret = False
                    End If
                End If
                If "1" = Mid(.詳細_通所リハ_栄養マネジメント体制, 1, 1) Then
                    If Me.クライアントForm.chk栄養マネジメント加算.Checked Then
                        errItems.Add(Edit事業所プロパティMsg("栄養改善体制", "なし"))
                        ret = False
                    End If
                End If
                If "1" = Mid(.詳細_通所リハ_口腔機能, 1, 1) Then
                    If Me.クライアントForm.chk口腔機能向上加算.Checked Then
                        errItems.Add(Edit事業所プロパティMsg("口腔機能向上体制", "なし"))
                        ret = False
                    End If
                End If
            End With
        End With
        Return ret
    End Function


	'.........................................................................................
    Public Sub 初期表示処理()
        ' Loads the stored schedule into the controls, runs the first recomputation, and then
        ' applies the disables that come from service records.
        With Me.クライアントForm
            .lbl施設等の区分.Text = ""

            Dim wｽｹｼﾞｭｰﾙ As c月間スケジュール16_通所リハ = Me.mData.スケジュールデータ
            ' At this point mIsScreen2Dataの処理中 is still True. So クライアントForm_事業所選択後のデフォルト値を設定 only
            ' stores the unit and extension defaults and marks a matching unit radio.
            ' s_set事業所情報デフォルト値 then stores the remaining defaults without ticking anything, which
            ' leaves the stored codes below to decide the checkboxes.
            If wｽｹｼﾞｭｰﾙ.FK_事業所 <> "" Then
                'すでに事業所が割り当てられているスケジュールだったら、事業所のデフォルト値を設定する
                Dim jj As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(wｽｹｼﾞｭｰﾙ.FK_事業所)
                Me.クライアントForm_事業所選択後のデフォルト値を設定(jj)
                Call s_set事業所情報デフォルト値(jj)
                .lbl施設等の区分.Text = Me.m施設区分_デフォルト値
            Else
                ' With no facility, Date.MinValue goes in for every unit time and empty strings
                ' for the schedule times, so no unit radio can match and be checked.
                Call Set単位別提供時間( _
                .radio単位1_提供時間, .radio単位2_提供時間, .radio単位3_提供時間, _
                Date.MinValue, Date.MinValue, _
                Date.MinValue, Date.MinValue, _
                Date.MinValue, Date.MinValue, _
                wｽｹｼﾞｭｰﾙ.intサービス種類, _
                "", "")
            End If
            ' Each box follows the first character of its stored code: "2" ticks it, and anything
            ' else leaves it clear.
            .chk日常生活上の世話.Checked = "2" = Mid(wｽｹｼﾞｭｰﾙ.有無_日常生活上の世話, 1, 1)
            .chkリハビリテーションマネジメント加算.Checked = "2" = Mid(wｽｹｼﾞｭｰﾙ.有無_リハビリ管理, 1, 1)
            ' なし is set first, so a code that is neither 2 nor 3 leaves the group on なし. Checking
            ' either of the later radios unchecks it.
            .radio短期集中加算_なし.Checked = True
            .radio短期集中加算_1月以内.Checked = "2" = Mid(wｽｹｼﾞｭｰﾙ.短期集中リハビリ, 1, 1)
            .radio短期集中加算_3月以内.Checked = "3" = Mid(wｽｹｼﾞｭｰﾙ.短期集中リハビリ, 1, 1)
            .chk認知症短期集中リハビリ加算.Checked = "2" = Mid(wｽｹｼﾞｭｰﾙ.有無_認知症短期集中リハビリ, 1, 1)
            .chk療法士体制強化.Checked = "2" = Mid(wｽｹｼﾞｭｰﾙ.有無_理学療法士体制強化, 1, 1)
            .chk入浴介助加算.Checked = "2" = Mid(wｽｹｼﾞｭｰﾙ.有無_入浴介助, 1, 1)
            .chk栄養マネジメント加算.Checked = "2" = Mid(wｽｹｼﾞｭｰﾙ.有無_栄養マネジメント, 1, 1)
            .chk口腔機能向上加算.Checked = "2" = Mid(wｽｹｼﾞｭｰﾙ.有無_口腔機能向上, 1, 1)
            .chk老健での通所リハビリ計画の作成.Enabled = True
            .chk老健での通所リハビリ計画の作成.Checked = "2" = Mid(wｽｹｼﾞｭｰﾙ.有無_訪問指導, 1, 1)

            '重度療養管理加算
            .CheckBox1.Checked = (ToInt(wｽｹｼﾞｭｰﾙ.有無_重度療養管理加算, False) = 2)

            '個別リハビリ回数
            For Each w個別リハビリ回数 As cComboData In .ComboBox2.Items
                ' Compares the ToInt value of the item key with that of the stored count; a stored
                ' "3.2回" selects the item keyed "3.2回". A stored count that ToInt turns into 0
                ' selects the first item, なし.
                If ToInt(w個別リハビリ回数.内部キー, False) = ToInt(wｽｹｼﾞｭｰﾙ.回数_個別リハビリ, False) OrElse _
                   ToInt(w個別リハビリ回数.内部キー, False) = 1 AndAlso ToInt(wｽｹｼﾞｭｰﾙ.回数_個別リハビリ, False) = 0 Then
                    .ComboBox2.SelectedItem = w個別リハビリ回数
                    Exit For
                End If
            Next
            '退院日
            If mAdo.isNullDate(wｽｹｼﾞｭｰﾙ.退院日) = False Then
                .date退院日._My日付 = wｽｹｼﾞｭｰﾙ.退院日
            End If
            Call Me.s_selCmb利用者の状態(wｽｹｼﾞｭｰﾙ.摘要_重度療養加算_利用者の状態)
        End With
        Call 初期表示_共通(Me.m提供票日付リスト)
        ' The flag must be cleared first, because InvokeScreen2Data returns at once while it is
        ' True.
        mIsScreen2Dataの処理中 = False
        Me.InvokeScreen2Data()

        If Isサービス提供モード Then
            If Me.mIs新規スケジュール Then
                Me.check日常生活上の世話()
            End If
        End If

        With Me.クライアントForm
            ' Record-based disables are applied last, so nothing above can re-enable these
            ' controls.
            .chk入浴介助加算.Enabled = Not Me.mIs記録による入浴介助加算Disable
            .time開始時間.Enabled = Not Me.mIs記録による日付Disable
            .time終了時間.Enabled = Not Me.mIs記録による日付Disable
            .Panel7.Enabled = Not Me.mIs記録による日付Disable
            .chk日常生活上の世話.Enabled = Not mIs記録による日付Disable

        End With
        m事業所リスト.RefreshJigyosyoList()
	End Sub
	'.........................................................................................
	Public Overrides Function InvokeScreen2Data() As Boolean
        ' Returns True without doing anything during the initial load or while already running.
        ' This stops handlers raised during the rebuild from re-entering.
        If mIsScreen2Dataの処理中 Then Return True
        mIsScreen2Dataの処理中 = True
		Call MyBase.InvokeScreen2Data()
		
        Dim w時間間隔_分 As String
        Dim w開始時間_HHMM As String = ""
        Dim w終了時間_HHMM As String = ""
        Dim where算定時間 As String = ""
        With CType(Me.mData.スケジュールデータ, c月間スケジュール16_通所リハ)

            ' Each code starts at its off value and changes only for a ticked control. Every run
            ' therefore rewrites all these fields from the screen, rather than patching them.
            Dim w有無_日常生活上の世話 As String = "1.なし"
            Dim w有無_入浴介助 As String = "1.なし"
            Dim w有無_栄養マネジメント As String = "1.非該当"
            Dim w有無_リハビリ管理 As String = "1.非該当"
            Dim w回数_個別リハビリ As String = "1.非該当"
            Dim w短期集中リハビリ As String = "1.なし"
            Dim w退院日 As Date = Nothing
            Dim w有無_訪問指導 As String = "1.非該当"
            Dim w有無_認知症短期集中リハビリ As String = "1.非該当"
            Dim w有無_口腔機能向上 As String = "1.非該当"
            Dim w有無_理学療法士体制強化 As String = "1.非該当"
            Dim w有無_重度療養管理加算 As String = "1.なし"
            Dim w対象_XX_サービス提供体制強化 As String = ""
            Dim w対象_訪問指導加算_FK_事業所 As String = .指定済み_訪問指導加算_FK_事業所
            Dim wFK_事業所 As String = .FK_事業所
            Dim wサービスコード As String = "" '摘要欄には「in時刻～out時刻」の情報が入る。時刻は画面で設定したものを使うのでSet_定時訪問スケジュール_摘要については何もしない。
            With Me.クライアントForm
                '事前に値が決まった項目についての設定
                .btnOK.Enabled = False

                If .chk日常生活上の世話.Checked Then w有無_日常生活上の世話 = "2" & "." & "あり"
                If .chkリハビリテーションマネジメント加算.Checked Then w有無_リハビリ管理 = "2" & "." & "該当"
                If .radio短期集中加算_1月以内.Checked Then w短期集中リハビリ = "2" & "." & "1月以内"
                If .radio短期集中加算_3月以内.Checked Then w短期集中リハビリ = "3" & "." & "3月以内"
                If .chk認知症短期集中リハビリ加算.Checked Then w有無_認知症短期集中リハビリ = "2" & "." & "該当"
                If .chk療法士体制強化.Checked Then w有無_理学療法士体制強化 = "2" & "." & "該当"
                If .chk入浴介助加算.Checked Then w有無_入浴介助 = "2" & "." & "あり"
                If .chk栄養マネジメント加算.Checked Then w有無_栄養マネジメント = "2" & "." & "該当"
                If .chk口腔機能向上加算.Checked Then w有無_口腔機能向上 = "2" & "." & "該当"
                ' Ticking records this facility as the holder of the home-visit guidance addition
                ' if no holder exists yet. Unticking clears the holder only when it is this
                ' facility. For example, a holder of "A" stays "A" when facility "B" unticks.
                If .chk老健での通所リハビリ計画の作成.Checked Then
                    If w対象_訪問指導加算_FK_事業所 = "" Then
                        w対象_訪問指導加算_FK_事業所 = wFK_事業所
                    End If
                Else
                    If w対象_訪問指導加算_FK_事業所 = wFK_事業所 Then
                        w対象_訪問指導加算_FK_事業所 = ""
                    End If
                End If
                ' When ticked with a provider assigned, the "2." code is stored. Otherwise the
                ' value stays "1.非該当".
                If .chk老健での通所リハビリ計画の作成.Checked And Me.mData.スケジュールデータ.FK_事業所 <> "" Then
                    w有無_訪問指導 = "2" & "." & "該当"

                End If
                ' The discharge date is copied even when empty.
                w退院日 = .date退院日._My日付
                '表示された時間を取得 HHMM形式
                If IsDate(.time開始時間.Text) Then w開始時間_HHMM = Me.画面_text開始時間.Text
                If IsDate(.time終了時間.Text) Then w終了時間_HHMM = Me.画面_text終了時間.Text
                ' The key stored for the count has the form "3.2回" (see the constructor's combo
                ' setup).
                w回数_個別リハビリ = CType(.ComboBox2.SelectedItem, cComboData).内部キー
                w有無_重度療養管理加算 = IIf(.CheckBox1.Checked, "2." & "あり", "1." & "なし")

                ' With nothing selected in ComboBox1, the user-state field is written as an empty
                ' string.
                If .ComboBox1.SelectedItem Is Nothing = False Then
                    w対象_XX_サービス提供体制強化 = CType(.ComboBox1.SelectedItem, cComboData).内部キー
                End If
            End With
            .有無_日常生活上の世話 = w有無_日常生活上の世話
            .有無_リハビリ管理 = w有無_リハビリ管理
            .短期集中リハビリ = w短期集中リハビリ
            .有無_認知症短期集中リハビリ = w有無_認知症短期集中リハビリ
            .有無_理学療法士体制強化 = w有無_理学療法士体制強化
            .有無_入浴介助 = w有無_入浴介助
            .有無_栄養マネジメント = w有無_栄養マネジメント
            .有無_口腔機能向上 = w有無_口腔機能向上
            .有無_訪問指導 = w有無_訪問指導
            .退院日 = w退院日
            .回数_個別リハビリ = w回数_個別リハビリ
            .有無_重度療養管理加算 = w有無_重度療養管理加算
            ' The variable named 対象_XX_サービス提供体制強化 actually carries ComboBox1's key, the heavy-care
            ' user state.
            .摘要_重度療養加算_利用者の状態 = w対象_XX_サービス提供体制強化
            .指定済み_訪問指導加算_FK_事業所 = w対象_訪問指導加算_FK_事業所
            .サービスコード = wサービスコード

            Dim wErrMsg As String = ""

            If wErrMsg = "" Then
                ' Checks the current service type, facility, start and end against other
                ' outpatient schedules. A non-empty result is the conflict text.
                wErrMsg = Is通所系スケジュールの時間重複チェックOK(
                    Me.mData.スケジュールデータ.intサービス種類, _
                    Me.mData.スケジュールデータ.FK_事業所, _
                    Me.mData.スケジュールデータ.サービス開始_日時, _
                    Me.mData.スケジュールデータ.サービス終了_日時)
                If wErrMsg <> "" Then wErrMsg = "スケジュール重複あり - " & wErrMsg
            End If

            ' On a conflict, the message replaces the unit count and the schedule is not rebuilt.
            If wErrMsg <> "" Then
                .ErrMsg = wErrMsg
                With Me.クライアントForm
                    .lblMsg.Text = wErrMsg
                    .lbl単位数.Text = ""
                    .picタイトル.Refresh()
                End With
            Else
                'まずはスケジュールデータを作って単位数計算と加算条件チェックをしてしまう
                Me.mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
                Dim スケジュール_16 As c月間スケジュール16_通所リハ = Me.mData.スケジュールデータ

                ' Only for a schedule with a facility that counts as the own company's provider:
                ' heavy care on ("2.あり" gives ToInt 2) with no user state chosen shows a prompt
                ' and keeps OK disabled.
                If スケジュール_16.FK_事業所 <> "" AndAlso mCashManager.mJisyaJoho.Is自社_サービス提供事業所(スケジュール_16.intサービス種類, スケジュール_16.FK_事業所) Then
                    '加算条件1
                    If ToInt(.有無_重度療養管理加算, False) >= 2 Then
                        If スケジュール_16.摘要_重度療養加算_利用者の状態 = "" Then
                            With Me.クライアントForm
                                .lblMsg.Text = "重度療養管理加算の 利用者の状態 を選択してください"
                                .lbl単位数.Text = ""
                                .picタイトル.Refresh()
                                .btnOK.Enabled = False
                            End With
                        End If
                    End If
                End If

            End If
        End With
        mIsScreen2Dataの処理中 = False
        Return True
    End Function
	'.........................................................................................
	Private Sub クライアントForm_単位別サービス提供時間Click(ByVal sender As Object, ByVal e As EventArgs)
		' Runs on CheckedChanged of all three unit radios and copies that unit's default start and
		' end into the time boxes. Checked is not tested, so any change in the radio's state
		' writes the times, and the time TextChanged override then recomputes.
		With Me.クライアントForm
			If sender.Equals(.radio単位1_提供時間) Then
				.time開始時間.Text = d日付関係.時間HM(Me.m単位1_提供時間_開始_デフォルト値, False)
				.time終了時間.Text = d日付関係.時間HM(Me.m単位1_提供時間_終了_デフォルト値, False)
			End If
			If sender.Equals(.radio単位2_提供時間) Then
				.time開始時間.Text = d日付関係.時間HM(Me.m単位2_提供時間_開始_デフォルト値, False)
				.time終了時間.Text = d日付関係.時間HM(Me.m単位2_提供時間_終了_デフォルト値, False)
            End If
            If sender.Equals(.radio単位3_提供時間) Then
                .time開始時間.Text = d日付関係.時間HM(Me.m単位3_提供時間_開始_デフォルト値, False)
                .time終了時間.Text = d日付関係.時間HM(Me.m単位3_提供時間_終了_デフォルト値, False)
            End If
		End With
	End Sub

    '.........................................................................................
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
        Dim スケジュール16 As c月間スケジュール16_通所リハ = Me.mData.スケジュールデータ

        ' The facility classification is read for the target month set in the constructor.
        Me.m施設区分_デフォルト値 = jjV2.詳細_通所リハ_施設区分(m対象年月1日)

        Me.m開始時間_デフォルト値 = jjV2.詳細_通所リハ_開始時間
        Me.m終了時間_デフォルト値 = jjV2.詳細_通所リハ_終了時間
        Me.m単位1_提供時間_開始_デフォルト値 = jjV2.詳細_通所リハ_単位1_開始時間
        Me.m単位1_提供時間_終了_デフォルト値 = jjV2.詳細_通所リハ_単位1_終了時間
        Me.m単位2_提供時間_開始_デフォルト値 = jjV2.詳細_通所リハ_単位2_開始時間
        Me.m単位2_提供時間_終了_デフォルト値 = jjV2.詳細_通所リハ_単位2_終了時間
        Me.m単位3_提供時間_開始_デフォルト値 = jjV2.詳細_通所リハ_単位3_開始時間
        Me.m単位3_提供時間_終了_デフォルト値 = jjV2.詳細_通所リハ_単位3_終了時間
        ' The unit radio marked is the one whose default start and end both equal the schedule's
        ' current times.
        Call Set単位別提供時間( _
            Me.クライアントForm.radio単位1_提供時間, _
            Me.クライアントForm.radio単位2_提供時間, _
            Me.クライアントForm.radio単位3_提供時間, _
            Me.m単位1_提供時間_開始_デフォルト値, Me.m単位1_提供時間_終了_デフォルト値, _
            Me.m単位2_提供時間_開始_デフォルト値, Me.m単位2_提供時間_終了_デフォルト値, _
            Me.m単位3_提供時間_開始_デフォルト値, Me.m単位3_提供時間_終了_デフォルト値, _
            スケジュール16.intサービス種類, _
            d日付関係.時間HM(スケジュール16.サービス開始_日時, False), _
            d日付関係.時間HM(スケジュール16.サービス終了_日時, False))

        Me.m時間延長体制_デフォルト値 = jjV2.詳細_通所リハ_時間延長
        Me.m減算区分_デフォルト値 = jjV2.詳細_H15_通所リハ_職員欠員
        ' During initial load the method stops here. Control values and the addition defaults are
        ' left to 初期表示処理 and s_set事業所情報デフォルト値.
        If mIsScreen2Dataの処理中 Then Exit Sub

        With Me.クライアントForm
            .lbl施設等の区分.Text = jjV2.詳細_通所リハ_施設区分(mData.請求_利用者情報.請求年月_月初)

            '
            '入浴介助体制        事業所情報
            '認知症短期集中リハビリ加算        事業所情報
            '栄養マネジメント加算        事業所情報
            '口腔機能向上加算        事業所情報
            '若年性認知症利用者受入加算        
            '
            Me.m入浴介助_デフォルト値 = jjV2.詳細_通所リハ_入浴介助
            Me.m栄養マネジメント_デフォルト値 = jjV2.詳細_通所リハ_栄養マネジメント体制
            Me.m口腔機能_デフォルト値 = jjV2.詳細_通所リハ_口腔機能
            Me.m認知症短期集中リハビリ_デフォルト値 = jjV2.詳細_通所リハ_認知症短期集中リハビリテーション加算

            If mIsScreen2Dataの処理中 Then Exit Sub
            ' Uses the times currently on screen. If the default times set at the end of this
            ' method change them, the TextChanged override runs the check again.
            Call check日常生活上の世話()

            Dim w自社サービス事業所 As Boolean = mCashManager.mJisyaJoho.Is自社_サービス提供事業所(スケジュール16.intサービス種類, jjV2.PK_サービス事業者)

            ' A facility code of 2 makes the addition a candidate. In service-provision mode or
            ' for an own facility, the initial-value setting must also be 2. For example, facility
            ' "2" with an initial value of "1" leaves the box clear. For other facilities, bath,
            ' nutrition and oral keep the facility result.
            Dim w入浴介助加算対象 As Boolean = (ToInt(Me.m入浴介助_デフォルト値, False) = 2)
            If w入浴介助加算対象 Then
                If Isサービス提供モード OrElse w自社サービス事業所 Then
                    w入浴介助加算対象 = (ToInt(mCashManager.m初期値情報.val対象_16_入浴介助加算, False) = 2)
                End If
            End If
            Dim w栄養改善加算対象 As Boolean = (ToInt(Me.m栄養マネジメント_デフォルト値, False) = 2)
            If w栄養改善加算対象 Then
                If Isサービス提供モード OrElse w自社サービス事業所 Then
                    w栄養改善加算対象 = (ToInt(mCashManager.m初期値情報.val対象_16_栄養改善加算, False) = 2)
                End If
            End If
            Dim w口腔機能向上加算対象 As Boolean = (ToInt(Me.m口腔機能_デフォルト値, False) = 2)
            If w口腔機能向上加算対象 Then
                If Isサービス提供モード OrElse w自社サービス事業所 Then
                    w口腔機能向上加算対象 = (ToInt(mCashManager.m初期値情報.val対象_16_口腔機能向上, False) = 2)
                End If
            End If
            ' Unlike the three above, the dementia addition is forced off when neither provision
            ' mode nor an own facility applies.
            Dim w認知症短期集中リハビリ加算対象 As Boolean = (ToInt(Me.m認知症短期集中リハビリ_デフォルト値, False) = 2)
            If w認知症短期集中リハビリ加算対象 Then
                If Isサービス提供モード OrElse w自社サービス事業所 Then
                    w認知症短期集中リハビリ加算対象 = (ToInt(mCashManager.m初期値情報.val対象_16_認知症短期集中リハビリ加算, False) = 2)
                Else
                    w認知症短期集中リハビリ加算対象 = False
                End If
            End If

            ' The young-onset dementia flag comes from the facility's event-priority setting. In
            ' provision mode or for an own facility, the initial-value setting is taken as is;
            ' otherwise the flag is off.
            Dim w若年性認知症ケア加算 As Boolean = (ToInt(jjV2.f_Get事象優先_事業所体制_若年性認知症利用者受入加算(スケジュール16.intサービス種類, 0, True), False) = 2)
            If w若年性認知症ケア加算 Then
                If Isサービス提供モード OrElse w自社サービス事業所 Then
                    w若年性認知症ケア加算 = mCashManager.m初期値情報.val対象_16_若年性認知症利用者受入加算
                Else
                    w若年性認知症ケア加算 = False
                End If
            End If

            ' Since the flag is False, each change raises Value_Changed. A box is ticked here only
            ' when its facility code is 2, so the mismatch warnings there stay silent.
            .chk入浴介助加算.Checked = w入浴介助加算対象
            .chk認知症短期集中リハビリ加算.Checked = w認知症短期集中リハビリ加算対象
            .chk栄養マネジメント加算.Checked = w栄養改善加算対象
            .chk口腔機能向上加算.Checked = w口腔機能向上加算対象
            .chk若年性認知症ケア加算.Checked = w若年性認知症ケア加算

            ' Null default times leave the user's times untouched.
            If mAdo.isNullDate(Me.m開始時間_デフォルト値) = False Then
                .time開始時間.Text = d日付関係.時間HM(Me.m開始時間_デフォルト値, False)
            End If
            If mAdo.isNullDate(Me.m終了時間_デフォルト値) = False Then
                .time終了時間.Text = d日付関係.時間HM(Me.m終了時間_デフォルト値, False)
            End If
        End With
    End Sub
	'.........................................................................................
	Private Sub s_set事業所情報デフォルト値(ByVal jjv2 As cCashJigyosyo)
		' Stores the same facility defaults as クライアントForm_事業所選択後のデフォルト値を設定 without touching any
		' control. The unit radios are not redrawn here.
		Me.m施設区分_デフォルト値 = jjv2.詳細_通所リハ_施設区分(m対象年月1日)
		Me.m開始時間_デフォルト値 = jjv2.詳細_通所リハ_開始時間
		Me.m終了時間_デフォルト値 = jjv2.詳細_通所リハ_終了時間
		Me.m単位1_提供時間_開始_デフォルト値 = jjv2.詳細_通所リハ_単位1_開始時間
		Me.m単位1_提供時間_終了_デフォルト値 = jjv2.詳細_通所リハ_単位1_終了時間
		Me.m単位2_提供時間_開始_デフォルト値 = jjv2.詳細_通所リハ_単位2_開始時間
		Me.m単位2_提供時間_終了_デフォルト値 = jjv2.詳細_通所リハ_単位2_終了時間
		Me.m単位3_提供時間_開始_デフォルト値 = jjv2.詳細_通所リハ_単位3_開始時間
		Me.m単位3_提供時間_終了_デフォルト値 = jjv2.詳細_通所リハ_単位3_終了時間
		Me.m時間延長体制_デフォルト値 = jjv2.詳細_通所リハ_時間延長
		Me.m減算区分_デフォルト値 = jjv2.詳細_H15_通所リハ_職員欠員

		Me.m入浴介助_デフォルト値 = jjv2.詳細_通所リハ_入浴介助
		Me.m栄養マネジメント_デフォルト値 = jjv2.詳細_通所リハ_栄養マネジメント体制
		Me.m口腔機能_デフォルト値 = jjv2.詳細_通所リハ_口腔機能
        Me.m認知症短期集中リハビリ_デフォルト値 = jjv2.詳細_通所リハ_認知症短期集中リハビリテーション加算
	End Sub
	'.........................................................................................
	Private Sub check日常生活上の世話()
		'3つ目の制約条件はこの行為が日常生活上の世話と同時に出来ないという否定の条件(単位3のチェックは単位が定まってからしか出来ないため後送り)
		'3項目のチェックを先行してからチェックを行う必要あり

		With Me.クライアントForm
			' Forces the daily-care box to match the rule: it is ticked exactly when the extension
			' code starts with "2" and the service lasts 480 minutes or more. With either time
			' unreadable, nothing changes.
			If IsDate(.time開始時間.Text) AndAlso IsDate(.time終了時間.Text) Then
				'---- 3月以上の利用者のうち、サービス提供時間が480以上の場合（4時間以上の連続した介助）

                Dim w日常生活上の世話を追加する As Boolean = False

				'利用者が、3月以上の利用者のうち、サービス提供時間が480以上の場合以外は勝手に
				'日常生活上の世話は　対象にしない。
				'日常生活上の世話を画面で消してもいいように該当全項目に時間延長ー4時間以上はFalse
				'と言う条件を入れる。これらの修正を行っても起動時に画面ロードで設定するので
				'利用者がクリックしないと消せる仕様では無くなる。

                Dim w開始時間 As DateTime = CDate("2000/1/1 " & .time開始時間.Text)
                Dim w終了時間 As DateTime = CDate("2000/1/1 " & .time終了時間.Text)
                ' A span past midnight is moved to the next day; for example, 22:00 to 01:00 gives
                ' 180 minutes instead of a negative value.
                If w終了時間 < w開始時間 Then w終了時間 = DateAdd(DateInterval.Day, 1, w終了時間) '時間をまたがった場合
                Dim wサービス時間制 As Long = DateDiff(DateInterval.Minute, w開始時間, w終了時間)
                ' For "未満" service types one minute is subtracted. For example, 9:00 to 17:00
                ' gives 480 minutes for an "以上" type, which qualifies, but 479 for a "未満" type,
                ' which does not.
                If Not Ver4対応_サービスコード.Isサービス提供時間_以上(mData.スケジュールデータ.intサービス種類) Then wサービス時間制 = wサービス時間制 - 1 '未満は-1する

                '時間延長体制：「延長」の場合4時間以上でも時間を延長してチェックする
                If Mid(Me.m時間延長体制_デフォルト値, 1, 1) = "2" Then
                    If wサービス時間制 >= 480 Then
                        If .chk日常生活上の世話.Checked = False Then
                            .chk日常生活上の世話.Checked = True
                        End If
                        w日常生活上の世話を追加する = True
                    End If
                End If
                ' Without qualifying, an existing tick is removed. Changing the box raises
                ' Value_Changed, which recomputes the schedule.
                If .chk日常生活上の世話.Checked AndAlso w日常生活上の世話を追加する = False Then
                    .chk日常生活上の世話.Checked = False
                End If

            End If
		End With
	End Sub
	'.........................................................................................
	Private Sub クライアントForm_Value_Changed(ByVal sender As Object, ByVal e As EventArgs)
        ' Ignored during initial load and while InvokeScreen2Data runs.
        If mIsScreen2Dataの処理中 Then Exit Sub

        Dim w月間スケジュール As c月間スケジュール16_通所リハ = Me.mData.スケジュールデータ
        With Me.クライアントForm

            '「老健での通所リハビリ計画～」加算は、同一月内で１ヵ所しか指定できません。
            If Me.クライアントForm.chk老健での通所リハビリ計画の作成.Checked Then
                If w月間スケジュール.指定済み_訪問指導加算_FK_事業所 <> "" _
                   AndAlso _
                   w月間スケジュール.指定済み_訪問指導加算_FK_事業所 <> w月間スケジュール.FK_事業所 _
                Then
                    Dim w指定済み_事業所 As cCashJigyosyo = _
                     mCashManager.Get_サービス事業所情報_PK_Key(w月間スケジュール.指定済み_訪問指導加算_FK_事業所)
                    MsgBox("「老健での通所リハビリ計画～」加算は、同一月内で１ヵ所しか指定できません。" & _
                           "(指定済み事業所" & "【" & w指定済み_事業所.GetKobetuMeisyo(ToInt(w月間スケジュール.サービス種類, False)) & "】" & ")")
                    Me.クライアントForm.chk老健での通所リハビリ計画の作成.Checked = False
                    Exit Sub
                End If
            End If

			If sender.Equals(.chk日常生活上の世話) Then
				If .chk日常生活上の世話.Checked Then
					If Mid(Me.m時間延長体制_デフォルト値, 1, 1) <> "2" Then
						' A manual tick when the extension setting is not "2" only produces a
						' warning for 480 minutes or more; the tick stays.
						If IsDate("2000/1/1 " & Me.画面_text開始時間.Text) AndAlso IsDate("2000/1/1 " & Me.画面_text終了時間.Text) Then
                            Dim w開始時間 As DateTime = CDate("2000/1/1 " & Me.画面_text開始時間.Text)
                            Dim w終了時間 As DateTime = CDate("2000/1/1 " & Me.画面_text終了時間.Text)
                            If w終了時間 < w開始時間 Then w終了時間 = DateAdd(DateInterval.Day, 1, w終了時間) '時間をまたがった場合
                            '時間延長体制：「延長」に設定されていないのに時間を延長してチェックする場合
                            Dim wサービス時間制 As Integer = Ver4対応_サービスコード.Get時間分数_未満か以上(Me.mData.スケジュールデータ.intサービス種類, w開始時間, w終了時間) '未満は-1で返す

							' Get時間分数_未満か以上 already applies the one-minute reduction for "未満"
							' types, so the threshold matches check日常生活上の世話.
							If 480 <= wサービス時間制 Then
								MsgBox("事業所情報の時間延長体制(" & Me.m時間延長体制_デフォルト値 & ")で「延長」が指定されました")
							End If
						End If
					End If
				End If
			End If


            ' Ticking an addition the facility's setup does not support only warns, and only when
            ' a facility is assigned. The box stays ticked and the recompute below records it.
            If sender.Equals(.chk入浴介助加算) Then
                If .chk入浴介助加算.Checked Then
                    If Mid(Me.m入浴介助_デフォルト値, 1, 1) <> "2" Then
                        If Me.mData.スケジュールデータ.FK_事業所 <> "" Then
                            Me.ShowMsg("事業所情報の「入浴介助体制(" & Me.m入浴介助_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If

            If sender.Equals(.chk栄養マネジメント加算) Then
                If .chk栄養マネジメント加算.Checked Then
                    If Mid(Me.m栄養マネジメント_デフォルト値, 1, 1) <> "2" Then
                        If Me.mData.スケジュールデータ.FK_事業所 <> "" Then
                            Me.ShowMsg("事業所情報の「栄養改善体制(" & Me.m栄養マネジメント_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If


            If sender.Equals(.chk口腔機能向上加算) Then
                If .chk口腔機能向上加算.Checked Then
                    If Mid(Me.m口腔機能_デフォルト値, 1, 1) <> "2" Then
                        If Me.mData.スケジュールデータ.FK_事業所 <> "" Then
                            Me.ShowMsg("事業所情報の「口腔機能向上体制(" & Me.m口腔機能_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If

            If sender.Equals(.chk認知症短期集中リハビリ加算) Then
                If .chk認知症短期集中リハビリ加算.Checked Then
                    If Mid(Me.m認知症短期集中リハビリ_デフォルト値, 1, 1) <> "2" Then
                        If Me.mData.スケジュールデータ.FK_事業所 <> "" Then
                            Me.ShowMsg("事業所情報の「認知症短期集中リハビリ加算(" & Me.m認知症短期集中リハビリ_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If
		End With

		' Every handled change recomputes the schedule and unit count.
		Call Me.InvokeScreen2Data()
		'「シングルクリックで反映される項目」の変更イベント処理のデフォルト処理

        If sender.Equals(Me.クライアントForm.date退院日) Then
        Else
            ' The facility list is refreshed after every change except the discharge date.
            m事業所リスト.RefreshJigyosyoList()
        End If
	End Sub
	'.........................................................................................
	Private Sub AddHandler_Sub()
		With Me.クライアントForm
			' All addition controls, the count combo and the user-state combo share one handler
			' that ends in InvokeScreen2Data.
			AddHandler .chk日常生活上の世話.CheckedChanged, AddressOf クライアントForm_Value_Changed
			AddHandler .chkリハビリテーションマネジメント加算.CheckedChanged, AddressOf クライアントForm_Value_Changed

			AddHandler .radio短期集中加算_なし.CheckedChanged, AddressOf クライアントForm_Value_Changed
			AddHandler .radio短期集中加算_1月以内.CheckedChanged, AddressOf クライアントForm_Value_Changed
			AddHandler .radio短期集中加算_3月以内.CheckedChanged, AddressOf クライアントForm_Value_Changed
			AddHandler .chk入浴介助加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk若年性認知症ケア加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk栄養マネジメント加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
			AddHandler .chk口腔機能向上加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
			AddHandler .chk老健での通所リハビリ計画の作成.CheckedChanged, AddressOf クライアントForm_Value_Changed
			AddHandler .date退院日._MyTextChanged, AddressOf クライアントForm_Value_Changed
			AddHandler .chk認知症短期集中リハビリ加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
			AddHandler .chk療法士体制強化.CheckedChanged, AddressOf クライアントForm_Value_Changed
			' The unit radios use a separate handler that only copies default times.
			AddHandler .radio単位1_提供時間.CheckedChanged, AddressOf クライアントForm_単位別サービス提供時間Click
			AddHandler .radio単位2_提供時間.CheckedChanged, AddressOf クライアントForm_単位別サービス提供時間Click
			AddHandler .radio単位3_提供時間.CheckedChanged, AddressOf クライアントForm_単位別サービス提供時間Click

            '重度療養管理加算関連--------------------------
            'チェックボックス
            AddHandler .CheckBox1.CheckedChanged, AddressOf クライアントForm_Value_Changed
            '回数コンボボックス
            AddHandler .ComboBox2.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
            '利用者の状態
            AddHandler .ComboBox1.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
            '-------------------------------------------------------------------------

        End With
	End Sub
	'.........................................................................................
	Public Overrides Sub クライアントForm_XX_時間_TextChanged( _
		ByVal sender As System.Object, ByVal e As System.EventArgs)
		' The base handling runs first. The recompute comes next, and then the daily-care check,
		' which may flip the box and trigger a second recompute through Value_Changed.
		MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
		If Me.mIsScreen2Dataの処理中 Then Exit Sub
		Call InvokeScreen2Data()
		Call check日常生活上の世話()
	End Sub
	'.........................................................................................
	Public Overrides Sub クライアントForm_Clickカレンダー日付( _
		ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
		' A calendar day change recomputes the schedule once the initial load is over.
		MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If mIsScreen2Dataの処理中 Then Exit Sub
		Call Me.InvokeScreen2Data()
	End Sub
	'.........................................................................................
	Public Shared Sub Set単位別提供時間( _
		ByVal radio単位1 As System.Windows.Forms.RadioButton, _
		ByVal radio単位2 As System.Windows.Forms.RadioButton, _
		ByVal radio単位3 As System.Windows.Forms.RadioButton, _
		ByVal i単位1_開始時間 As Date, ByVal i単位1_終了時間 As Date, _
		ByVal i単位2_開始時間 As Date, ByVal i単位2_終了時間 As Date, _
		ByVal i単位3_開始時間 As Date, ByVal i単位3_終了時間 As Date, _
		ByVal iサービス種類 As Integer,
		ByVal iスケジュール開始時間_HHMM As String, ByVal iスケジュール終了時間_HHMM As String)
		'⑤単位別サービス提供時間　デフォルト値
		'「月間スケジュール事業所考慮」の項目ｾｯﾄ後（テーブル値ｾｯﾄ後）に設定する。
		'１）単位別サービス提供時間の開始時間　～　終了時間値をセットする
		'a)404011,404111,404211 訪問介護　身体介護(3021まで）（通所介護）（短期入所生活介護）
		'　　　　　　　　　　　　　　　　　　　（訪問入浴介護）（訪問看護）（通所リハビリテーション）
		'　　　　　　　　　　　　　　　　　　　（短期入所療養介護）（特定施設入居者生活介護）
		'　　　　　　　　　　　　　　　　　　　（認知症対応型通所介護）（小規模多機能型居宅介護）
		'b)404311,404411,404511 訪問介護　生活・通院（通所介護）（短期入所生活介護）（短期入所療養介
		'　　　　　　　　　　　　　　　　　　　　　　　（認知症対応型通所介護）
		'c)404711,404812,404911,405115 訪問介護　身体生活（身体介護　携帯介助短い　４～５（訪問介護）
		'd)405211,405312,4055111受診時付き添い　　（訪問介護）（通所リハビリテーション）（短期入所療養介護）
		'　　　　　　　　　　　　　　　　　　　　　（特定施設入居者生活介護）
		'　　　　　　　　　　　　　　　　　　　　　　　（地域密着型特定施設入居者生活介護）
		'　　　　　　　　　　　　　　　　　　　　　　　（地域密着型特定施設入居者生活介護）
		'e)405412 訪問介護　生活援助　５
		'＝－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
		'iスケジュールサービス開始_日時が単位1(2,3)に該当した場合は、該当の単位を自動選択する。
		'－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
		'①単位数
		radio単位1.TabStop = False : radio単位2.TabStop = False
		' Clears all three radios first, so at most the units matching the schedule times end up
		' checked.
		radio単位3.TabStop = False
		radio単位1.Checked = False : radio単位2.Checked = False
		radio単位3.Checked = False
		Dim w開始_終了_分数_単位1 As Long
		Dim w開始_終了_分数_単位2 As Long
		Dim w開始_終了_分数_単位3 As Long
		' Each unit's length in minutes; for example, 9:00 to 12:00 gives 180.
		w開始_終了_分数_単位1 = DateDiff(DateInterval.Minute, i単位1_開始時間, i単位1_終了時間)
		w開始_終了_分数_単位2 = DateDiff(DateInterval.Minute, i単位2_開始時間, i単位2_終了時間)
		w開始_終了_分数_単位3 = DateDiff(DateInterval.Minute, i単位3_開始時間, i単位3_終了時間)


		' The label suffix follows the service type's rule on whether the time counts as "以上" or
		' "未満".
		Dim wtmp以上は As String = IIf(Ver4対応_サービスコード.Isサービス提供時間_以上(iサービス種類), "以上", "未満")

		'④単位1サービス提供時間　ラジオボタン項目
		If mAdo.isNullDate(i単位1_開始時間) Then
			radio単位1.Text = "単位1提供時間" & " " & "設定なし"
			radio単位1.Enabled = False
		Else
			radio単位1.Enabled = True
			radio単位1.Text = "単位1提供時間" & " " & _
				d日付関係.時間HM(i単位1_開始時間, False) & " ～ " & d日付関係.時間HM(i単位1_終了時間, False) & " (" & w開始_終了_分数_単位1 & "分" & wtmp以上は & ")"
			' The unit is checked only when both the start and the end text equal the schedule's
			' times.
			If iスケジュール開始時間_HHMM = d日付関係.時間HM(i単位1_開始時間, False) Then
				If iスケジュール終了時間_HHMM = d日付関係.時間HM(i単位1_終了時間, False) Then
					radio単位1.Checked = True
				End If
			End If
		End If

		If mAdo.isNullDate(i単位2_開始時間) Then
			radio単位2.Text = "単位2提供時間" & " " & "設定なし"
			radio単位2.Enabled = False
		Else
			radio単位2.Enabled = True
			radio単位2.Text = "単位2提供時間" & " " & _
				d日付関係.時間HM(i単位2_開始時間, False) & " ～ " & d日付関係.時間HM(i単位2_終了時間, False) & " (" & w開始_終了_分数_単位2 & "分" & wtmp以上は & ")"
			If iスケジュール開始時間_HHMM = d日付関係.時間HM(i単位2_開始時間, False) Then
				If iスケジュール終了時間_HHMM = d日付関係.時間HM(i単位2_終了時間, False) Then
					radio単位2.Checked = True
				End If
			End If
		End If

		If mAdo.isNullDate(i単位3_開始時間) Then
			radio単位3.Text = "単位3提供時間" & " " & "設定なし"
			radio単位3.Enabled = False
		Else
			radio単位3.Enabled = True
			radio単位3.Text = "単位3提供時間" & " " & _
				d日付関係.時間HM(i単位3_開始時間, False) & " ～ " & d日付関係.時間HM(i単位3_終了時間, False) & " (" & w開始_終了_分数_単位3 & "分" & wtmp以上は & ")"
			If iスケジュール開始時間_HHMM = d日付関係.時間HM(i単位3_開始時間, False) Then
				If iスケジュール終了時間_HHMM = d日付関係.時間HM(i単位3_終了時間, False) Then
					radio単位3.Checked = True
				End If
			End If
		End If
    End Sub

    Private Sub s_selCmb利用者の状態(ByVal i利用者の状態 As String)
        ' Matches the first character of the stored value against each item key; for example, a
        ' value starting with "3" selects the item keyed "3".
        For Each w利用者の状態 As cComboData In Me.クライアントForm.ComboBox1.Items
            If w利用者の状態.内部キー = Mid(i利用者の状態, 1, 1) Then
                Me.クライアントForm.ComboBox1.SelectedItem = w利用者の状態
                Exit For
            End If
        Next
    End Sub

	Public Overrides Sub クライアントForm_Clickカレンダー日付_クリック前(ByVal sender As MyButton, ByRef isCancel As Boolean)
		' The day number is read from the button text and indexes m記録_〆 directly.
		Dim w日 As Integer = ToInt(sender._My文字列, False)
        If m記録_〆 Is Nothing = False AndAlso m記録_〆(w日) Is Nothing = False Then
            ' A selected day with a 終了 record cannot be deselected.
            If sender._MyIs選択状態 AndAlso m記録_〆(w日)._p記録区分 = en.サービス開始終了記録.終了 Then
                MsgBox(w日 & "日" & "は「〆" & "(" & CType(m記録_〆(w日)._p記録区分, en.サービス開始終了記録).ToString & ")" & "」記録があるのでクリックできません。", MsgBoxStyle.Exclamation)
                isCancel = True
            ElseIf sender._MyIs選択状態 = False AndAlso m記録_〆(w日)._p記録区分 <> en.サービス開始終了記録.終了 Then
                MsgBox(w日 & "日" &
                            "は「〆(" & CType(m記録_〆(w日)._p記録区分, en.サービス開始終了記録).ToString & ")」記録があるのでクリックできません。", MsgBoxStyle.Exclamation)
                isCancel = True
            Else

            End If
        End If

    End Sub
End Class
