' Keeps every loaded record in 一覧データリスト, filters it into 表示データリスト through Is条件_一致, and draws the
' filtered rows into the screen's selection list. Derived screens expose their controls through
' the overridable 画面_ properties, and InitContorols attaches a handler only to those that are not
' Nothing. Each handler stores its value in an Option field and calls Reload画面上のリスト. Records enter
' through Make初期データリスト, which turns cached users and other row objects into c一覧表示_データクラス and then
' runs データセット_現在情報更新 to attach insurance-card data for the current base month. The expected order
' is the constructor, then クライアントForm_Myプログラム開始 (setup plus the first reload), then user events,
' each of which refilters, rebuilds the rows and reselects the previous row by its key.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public MustInherit Class c一覧表示_基本クラス
    Inherits c画面_基本_XXリストなし
    ''' <summary>
    ''' Set to True when the screen program starts; nothing in this class sets it back.
    ''' </summary>
    Public Is初回のみ実行 As Boolean = False
    '-- <オプション設定編> ---------------------------------------------------
#Region "<オプション設定>フィールドの定義"
    ''' <summary>
    ''' 1 shows every reading. A value k above 1 keeps only rows whose reading falls in kana group
    ''' k-1 of Is条件_一致, so 12 selects rows whose first character matched no group.
    ''' </summary>
    Public Optionよみ As Integer = 1 'よみの絞り込み
    ''' <summary>
    ''' An empty key means no staff filter; otherwise only rows whose 担当者 equals this key pass.
    ''' </summary>
    Public Option担当者 As String = "" ' 全員
    ''' <summary>
    ''' Read by データセット_現在情報更新 to choose which insurance card applies to each row; the 画面_基準年月 setter
    ''' skips null dates.
    ''' </summary>
    Public Option基準年月 As DateTime = Nothing
    ''' <summary>
    ''' Set by the 居宅/予防 buttons; Is条件_一致 applies it only when a 予防 button exists and Is居宅と予防の判定あり
    ''' returns True.
    ''' </summary>
    Public Option居宅予防 As Integer = 0 '0=両方,1=居宅,2=予防
    ''' <summary>
    ''' True keeps only valid rows when the 無効 checkbox exists; that checkbox stores the inverse of
    ''' its check state, so checking it lists only invalid rows.
    ''' </summary>
    Public Option有効 As Boolean = True
    ''' <summary>
    ''' Empty means all offices, which matches the key of the (全事業所) entry that InitContorols puts
    ''' first in the office combo.
    ''' </summary>
    Public Option事業所 As String = ""
    ''' <summary>
    ''' The care-level Option fields are kept in step with their checkboxes by the click handlers,
    ''' but Is条件_一致 reads the checkboxes' Checked state directly.
    ''' </summary>
    Public Option要支援1 As Boolean = False
    Public Option要支援2 As Boolean = False
    Public Option要介護1 As Boolean = False
    Public Option要介護2 As Boolean = False
    Public Option要介護3 As Boolean = False
    Public Option要介護4 As Boolean = False
    Public Option要介護5 As Boolean = False
    ''' <summary>
    ''' Unlike the care-level flags, this field is what Is条件_一致 reads when deciding its 経過介護 rule
    ''' for rows with no care-level box checked.
    ''' </summary>
    Public Option経過介護 As Boolean = False
    Public Option未定 As Boolean = False
    ''' <summary>
    ''' Billing-destination flags; the filter itself reads the three checkboxes, and when none of
    ''' them is checked every destination passes.
    ''' </summary>
    Public Option国保連 As Boolean = False
    Public Option包括 As Boolean = False
    Public Option利用者請求 As Boolean = False
    ''' <summary>
    ''' Compared with the 和暦YM text of each row's 表示用_請求対象年月; an empty value means no billing-month
    ''' filter.
    ''' </summary>
    Public Option請求対象年月 As String = ""

    ''' <summary>
    ''' No initial value, so it starts as Nothing; VB string comparison treats Nothing as equal to
    ''' an empty string, so the filter stays off until a supporting office is chosen.
    ''' </summary>
    Public Option支援事業者 As String
    ''' <summary>
    ''' 0 means no service type is selected; the type buttons store their numeric code here.
    ''' </summary>
    Public Optionサービス種類 As Integer

    ''' <summary>
    ''' Mirrored from the three service-group checkboxes; the filter reads the checkboxes' Checked
    ''' state rather than these fields.
    ''' </summary>
    Public Option通所系サービス As Boolean = False
    Public Option短期系サービス As Boolean = False
    Public Option施設系サービス As Boolean = False
    ''' <summary>
    ''' When not a null date, compared as 和暦YM month text with each row's 施設利用_受付日付, so any day in
    ''' the chosen month matches.
    ''' </summary>
    Public Option受付年月 As DateTime = Nothing
    ''' <summary>
    ''' Starts as Nothing, which compares equal to an empty key, so no application-state filter
    ''' applies until the combo changes.
    ''' </summary>
    Public Option申込み状態 As String
#End Region
    '-- 画面上のリストの初期設定 ------------------------------------------------
    Public m選択済_基準年月データ As cComboData
    ''' <summary>
    ''' The list control that every reload fills; each derived screen has to supply it.
    ''' </summary>
    Public MustOverride ReadOnly Property 画面_SelectList() As My一覧SelectList
    ''' <summary>
    ''' Label that Show表示件数 writes the displayed-row count into.
    ''' </summary>
    Public MustOverride ReadOnly Property 画面_lbl表示件数() As Label
    ''' <summary>
    ''' Picks the starting base month. On the 実績管理 tab the shared Selected基準年月 is used when it is
    ''' not earlier than the fixed date below; on other tabs the month start of today is used once
    ''' today is past that date.
    ''' </summary>
    Sub New()
        Dim Temp基準年月 As New DateTime(2012, 4, 1) '初期値は必要？
        ' Writing 画面_基準年月 here calls an overridable property from the constructor, so a derived
        ' override runs before the derived class's own constructor body has run.
        If Run.MajorNo = en.タブボタン_番号.実績管理 Then
            ' Year-month integers are compared, so any Selected基準年月 in or after the fixed month
            ' wins and is turned back into the first day of that month.
            If fc.d日付関係.西暦YM_Int(Temp基準年月) <= Selected基準年月 Then
                画面_基準年月 = fc.d日付関係.西暦YM_Int2Date月初(Selected基準年月)
            Else
                画面_基準年月 = Temp基準年月
            End If
        Else
            ' Outside 実績管理 the fixed date is kept only if the clock reads earlier than it;
            ' otherwise the month start of today becomes the base month.
            If Temp基準年月 <= fc.d日付関係.当日() Then
                画面_基準年月 = fc.d日付関係.月初(fc.d日付関係.当日())
            Else
                画面_基準年月 = Temp基準年月
            End If
        End If
        ' Starts with an empty record list so that filtering and reloading work before any data
        ' has been loaded.
        Me.一覧データリスト = New List(Of c一覧表示_データクラス) : End Sub
    ''' <summary>
    ''' Fills the staff, base-month and office combos and attaches the screen's handlers. Each block
    ''' checks its 画面_ property for Nothing, so a derived screen opts in to a filter just by
    ''' overriding that property. AddHandler never removes an earlier subscription, so each further
    ''' run of this method adds one more call per event.
    ''' </summary>
    Public Overridable Sub InitContorols()
        カテゴリ別共通リスト_通常表示()
        If Me.画面_SelectList IsNot Nothing Then
            ' Both list events go to overridable methods, so a derived screen can replace the
            ' selection behaviour.
            AddHandler 画面_SelectList._MyListClicking, AddressOf クライアントForm_一覧リストClicking
            AddHandler 画面_SelectList._MyListClick, AddressOf クライアントForm_一覧リストClick
        End If
        '担当者の追加
        If 画面_担当者combo IsNot Nothing Then
            ' The combo is filled before its handler is attached, so filling it does not trigger a
            ' reload.
            m利用者リスト.利用者リスト_make担当者コンボ(画面_担当者combo) : AddHandler 画面_担当者combo.SelectedIndexChanged, AddressOf クライアントForm_担当者リスト_Click
        End If
        '基準年月の追加
        If 画面_基準年月combo IsNot Nothing Then
            ' The current 画面_基準年月 chosen in the constructor is passed to the fill call. The
            ' handler is attached afterwards for the same reason as with the staff combo.
            m利用者リスト.利用者リスト_make基準年月コンボ(画面_基準年月combo, 画面_基準年月)

            AddHandler 画面_基準年月combo.SelectedIndexChanged, AddressOf クライアントForm_基準年月リスト_Click
        End If
        '事業所の項目を追加
        If 画面_事業所情報combo IsNot Nothing Then
            ' In service-provision mode on the 実績管理 tab the items are left as the derived screen
            ' built them, but the change handler below is still attached.
            If Isサービス提供モード AndAlso Run.MajorNo = en.タブボタン_番号.実績管理 Then
            Else
                Dim cmbJigyosyo As ComboBox = 画面_事業所情報combo
                cmbJigyosyo.Items.Clear()
                ' The first entry has an empty key, which equals an empty Option事業所 and so means
                ' no office filter.
                cmbJigyosyo.Items.Add(New cComboData("(全事業所)", ""))
                For Each jg As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
                    ' Offices are offered only when they have a non-empty primary key and a
                    ' non-empty 有効フラグ; each item shows the office number and name and keeps the
                    ' primary key as its value.
                    If jg IsNot Nothing AndAlso
                        jg.PK_サービス事業者 <> "" AndAlso
                        jg.有効フラグ <> "" _
                    Then
                        cmbJigyosyo.Items.Add(New cComboData(jg.事業所番号 & " " & jg.GetMeisyoByService(), jg.PK_サービス事業者))
                    End If
                Next

                ' Selecting index 0 happens before AddHandler, so it does not run the office
                ' handler.
                cmbJigyosyo.SelectedIndex = 0
            End If
            AddHandler 画面_事業所情報combo.SelectedIndexChanged, AddressOf クライアントForm_事業所リスト_Click
        End If
        If 画面_よみSelect IsNot Nothing Then
            AddHandler 画面_よみSelect._MySelectYomi, AddressOf クライアントForm_MySelectYomi_Click
        End If
        If 画面_無効Check IsNot Nothing Then
            AddHandler 画面_無効Check.Click, AddressOf クライアントForm_無効_Click
        End If
        If 画面_居宅ボタン IsNot Nothing Then
            AddHandler 画面_居宅ボタン._MyClicking, AddressOf 利用者リストForm_居宅予防ボタン_Clicking
        End If
        If 画面_予防ボタン IsNot Nothing Then
            AddHandler 画面_予防ボタン._MyClicking, AddressOf 利用者リストForm_居宅予防ボタン_Clicking
        End If
        If 画面_国保連Check IsNot Nothing Then
            AddHandler 画面_国保連Check.Click, AddressOf クライアントForm_国保連_Click
        End If
        If 画面_包括Check IsNot Nothing Then
            AddHandler 画面_包括Check.Click, AddressOf クライアントForm_包括_Click
        End If
        If 画面_利用者請求Check IsNot Nothing Then
            AddHandler 画面_利用者請求Check.Click, AddressOf クライアントForm_利用者請求_Click
        End If
        If 画面_請求対象年月combo IsNot Nothing Then
            AddHandler 画面_請求対象年月combo.SelectedIndexChanged, AddressOf クライアントForm_請求対象年月リスト_Click
        End If
        If 画面_要支援1Check IsNot Nothing Then
            AddHandler 画面_要支援1Check.Click, AddressOf クライアントForm_要支援1Chk_Click
        End If
        If 画面_要支援2Check IsNot Nothing Then
            AddHandler 画面_要支援2Check.Click, AddressOf クライアントForm_要支援2Chk_Click
        End If
        If 画面_要介護1Check IsNot Nothing Then
            AddHandler 画面_要介護1Check.Click, AddressOf クライアントForm_要介護1Chk_Click
        End If
        If 画面_要介護2Check IsNot Nothing Then
            AddHandler 画面_要介護2Check.Click, AddressOf クライアントForm_要介護2Chk_Click
        End If
        If 画面_要介護3Check IsNot Nothing Then
            AddHandler 画面_要介護3Check.Click, AddressOf クライアントForm_要介護3Chk_Click
        End If
        If 画面_要介護4Check IsNot Nothing Then
            AddHandler 画面_要介護4Check.Click, AddressOf クライアントForm_要介護4Chk_Click
        End If
        If 画面_要介護5Check IsNot Nothing Then
            AddHandler 画面_要介護5Check.Click, AddressOf クライアントForm_要介護5Chk_Click
        End If
        If 画面_経過介護Check IsNot Nothing Then
            AddHandler 画面_経過介護Check.Click, AddressOf クライアントForm_経過介護Chk_Click
        End If
        If 画面_未定Check IsNot Nothing Then
            AddHandler 画面_未定Check.Click, AddressOf クライアントForm_未定Chk_Click
        End If
        If 画面_Btnサービス種類11 IsNot Nothing Then
            AddHandler 画面_Btnサービス種類11._MyClicking, AddressOf 利用者リストForm_サービス種類ボタン_Clicking
        End If
        If 画面_Btnサービス種類12 IsNot Nothing Then
            AddHandler 画面_Btnサービス種類12._MyClicking, AddressOf 利用者リストForm_サービス種類ボタン_Clicking
        End If
        If 画面_Btnサービス種類13 IsNot Nothing Then
            AddHandler 画面_Btnサービス種類13._MyClicking, AddressOf 利用者リストForm_サービス種類ボタン_Clicking
        End If
        If 画面_Btnサービス種類14 IsNot Nothing Then
            AddHandler 画面_Btnサービス種類14._MyClicking, AddressOf 利用者リストForm_サービス種類ボタン_Clicking
        End If
        If 画面_Btnサービス種類15 IsNot Nothing Then
            AddHandler 画面_Btnサービス種類15._MyClicking, AddressOf 利用者リストForm_サービス種類ボタン_Clicking
        End If
        If 画面_Btnサービス種類16 IsNot Nothing Then
            AddHandler 画面_Btnサービス種類16._MyClicking, AddressOf 利用者リストForm_サービス種類ボタン_Clicking
        End If
        If 画面_Btnサービス種類17 IsNot Nothing Then
            AddHandler 画面_Btnサービス種類17._MyClicking, AddressOf 利用者リストForm_サービス種類ボタン_Clicking
        End If
        If 画面_Btnサービス種類31 IsNot Nothing Then
            AddHandler 画面_Btnサービス種類31._MyClicking, AddressOf 利用者リストForm_サービス種類ボタン_Clicking
        End If
        If 画面_Btnサービス種類72 IsNot Nothing Then
            AddHandler 画面_Btnサービス種類72._MyClicking, AddressOf 利用者リストForm_サービス種類ボタン_Clicking
        End If
        If 画面_Btnサービス種類71 IsNot Nothing Then
            AddHandler 画面_Btnサービス種類71._MyClicking, AddressOf 利用者リストForm_サービス種類ボタン_Clicking
        End If
        If 画面_Btnサービス種類99 IsNot Nothing Then
            AddHandler 画面_Btnサービス種類99._MyClicking, AddressOf 利用者リストForm_サービス種類ボタン_Clicking
        End If
        ' The two arrays are parallel: button i stands for type サービス種類(i). The block runs only
        ' when the type-11 button is supplied, and the loop still skips any later button that is
        ' Nothing.
        If 画面_Btnサービス種類11 IsNot Nothing Then
            Dim サービス種類ボタン() As MyButton = {
                画面_Btnサービス種類11, 画面_Btnサービス種類12, 画面_Btnサービス種類13, 画面_Btnサービス種類14,
                画面_Btnサービス種類15, 画面_Btnサービス種類16, 画面_Btnサービス種類17, 画面_Btnサービス種類31,
                画面_Btnサービス種類72,
画面_Btnサービス種類71, 画面_Btnサービス種類99
                    }
            Dim サービス種類() As Integer = {11, 12, 13, 14, 15, 16, 17, 31, 72, 71, 99}
            For i As Integer = 0 To サービス種類ボタン.Length - 1
                If サービス種類ボタン(i) Is Nothing Then Continue For
                ' A button is disabled only when the company provides neither that type nor the
                ' type that Get居宅To予防_サービス種類 returns for it. Its highlight colour is set whether
                ' or not it stays enabled.
                If mCashManager.Get自社情報().Is自社_サービス提供事業所(サービス種類(i)) = False AndAlso
                             mCashManager.Get自社情報().Is自社_サービス提供事業所(c請求_基本.Get居宅To予防_サービス種類(サービス種類(i))) = False Then
                    サービス種類ボタン(i).Enabled = False
                End If
                サービス種類ボタン(i)._Myフォーカス_表面色 = TelmeVik.PropIni.SS_FaceColorの薄くした色(サービス種類(i), False)
            Next
        End If
        ' Composite service-type control; its Click handler copies the selected type into
        ' Optionサービス種類 and reloads.
        If 画面_Myサービス種類Button IsNot Nothing Then
            AddHandler 画面_Myサービス種類Button.btnサービス種類Clicking, AddressOf evMyサービス種類Button_Clicking
            AddHandler 画面_Myサービス種類Button.btnサービス種類Click, AddressOf evMyサービス種類Button_Click
        End If
        If 画面_支援事業者combo IsNot Nothing Then
            AddHandler 画面_支援事業者combo.SelectedIndexChanged, AddressOf クライアントForm_cmb支援事業者_Click
        End If
        If 画面_通所系サービスCheck IsNot Nothing Then
            AddHandler 画面_通所系サービスCheck.Click, AddressOf クライアントForm_通所系サービスChk_Click
        End If
        If 画面_短期系サービスCheck IsNot Nothing Then
            AddHandler 画面_短期系サービスCheck.Click, AddressOf クライアントForm_短期系サービスChk_Click
        End If
        If 画面_施設系サービスCheck IsNot Nothing Then
            AddHandler 画面_施設系サービスCheck.Click, AddressOf クライアントForm_施設系サービスChk_Click
        End If
        If 画面_申込み状態combo IsNot Nothing Then
            AddHandler 画面_申込み状態combo.SelectedIndexChanged, AddressOf クライアントForm_cmb申込み状態_Click
        End If
        If 画面_受付年月combo IsNot Nothing Then
            AddHandler 画面_受付年月combo.SelectedIndexChanged, AddressOf クライアントForm_cmb受付年月_Click
        End If

    End Sub
    ''' <summary>
    ''' Start-up sequence: staff filter from the user list, count label reset, combos and handlers
    ''' set up, then a full reload. Option担当者 is set before InitContorols, so the first reload
    ''' already applies the shared staff choice.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        Me.Option担当者 = m利用者リスト.RiyosyaListOptionTanto
        ' Refresh paints the reset label at once, before the slower setup work below.
        If 画面_lbl表示件数 IsNot Nothing Then
            画面_lbl表示件数.Text = "表示件数："
            画面_lbl表示件数.Refresh()
        End If
        '-- 全体の設定 -----------------------------------------------------------------
        If Not Me.Is初回のみ実行 Then Me.Is初回のみ実行 = True

        Me.InitContorols()

        ' isRenew=True forces the list to be cleared and rebuilt from the filtered rows.
        Me.Reload画面上のリスト(True)
        If Me.画面_請求対象年月combo IsNot Nothing Then
            ' On screens that have a billing-month combo, the list's 行頭Index is set to the number
            ' of displayed rows after the first load.
            Me.画面_SelectList._My行頭Index = Me.表示データリスト.Count
        End If

        ' Focus moves only to a list that is visible and enabled.
        If Me.画面_SelectList IsNot Nothing AndAlso Me.画面_SelectList.Visible AndAlso Me.画面_SelectList.Enabled Then Me.画面_SelectList.Focus()
    End Sub
    ''' <summary>
    ''' A list screen has no single record to edit, so no data object is returned.
    ''' </summary>
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns True for both new and existing data, so the base list never blocks a save.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True '書き込みを固定(ReadOnly化はひとまずおいて！)
    End Function
#Region "({0}_Click)基本描画の為の変数"
    ''' <summary>
    ''' All 画面_ properties return Nothing here. A derived screen overrides those it has controls
    ''' for; any left as Nothing turns off the handler in InitContorols and the tests in Is条件_一致
    ''' that check that property.
    ''' </summary>
    Public Overridable ReadOnly Property 画面_担当者combo() As ComboBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_基準年月combo() As ComboBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_事業所情報combo() As ComboBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_よみSelect() As MySelectYomi
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_無効Check() As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_居宅ボタン() As MyButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_予防ボタン() As MyButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_要支援1Check() As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_要支援2Check() As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_要介護1Check() As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_要介護2Check() As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_要介護3Check() As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_要介護4Check() As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_要介護5Check() As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_経過介護Check() As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_未定Check() As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_国保連Check() As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_包括Check() As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_利用者請求Check() As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_請求対象年月combo() As ComboBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_受付年月combo() As ComboBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_申込み状態combo() As ComboBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_通所系サービスCheck() As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_短期系サービスCheck() As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_施設系サービスCheck() As CheckBox
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Backed directly by Option基準年月; a null date is ignored, so the base month cannot be cleared
    ''' through this property.
    ''' </summary>
    Public Overridable Property 画面_基準年月() As DateTime
        Get
            Return Me.Option基準年月
        End Get
        Set(ByVal value As DateTime)
            If Not isNullDate(value) Then Me.Option基準年月 = value
        End Set
    End Property
    Public Overridable ReadOnly Property 画面_支援事業者combo() As ComboBox
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' The type buttons share one Clicking handler, which maps the clicked button to its code by
    ''' its position in a fixed array.
    ''' </summary>
    Public Overridable ReadOnly Property 画面_Btnサービス種類11() As MyButton
        Get
            Return Nothing 'サービス種類Clicking
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_Btnサービス種類12() As MyButton
        Get
            Return Nothing 'サービス種類Clicking
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_Btnサービス種類13() As MyButton
        Get
            Return Nothing 'サービス種類Clicking
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_Btnサービス種類14() As MyButton
        Get
            Return Nothing 'サービス種類Clicking
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_Btnサービス種類15() As MyButton
        Get
            Return Nothing 'サービス種類Clicking
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_Btnサービス種類16() As MyButton
        Get
            Return Nothing 'サービス種類Clicking
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_Btnサービス種類17() As MyButton
        Get
            Return Nothing 'サービス種類Clicking
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_Btnサービス種類31() As MyButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_Btnサービス種類72() As MyButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_Btnサービス種類71() As MyButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_Btnサービス種類99() As MyButton
        Get
            Return Nothing
        End Get
    End Property

    Public Overridable ReadOnly Property 画面_Myサービス種類Button() As Myサービス種類ボタン
        Get
            Return Nothing
        End Get
    End Property
    ''' <summary>
    ''' Empty hook for derived screens.
    ''' </summary>
    Public Overridable Sub evMyサービス種類Button_Clicking(ByVal sender As Object, ByRef isCancel As Boolean)
    End Sub
    ''' <summary>
    ''' Takes the type chosen in the composite control and reloads the list with that filter.
    ''' </summary>
    Public Overridable Sub evMyサービス種類Button_Click(ByVal sender As Object, e As EventArgs)
        Me.Optionサービス種類 = Me.画面_Myサービス種類Button._選択済み_サービス種類
        Me.Reload画面上のリスト(True)
    End Sub
    ''' <summary>
    ''' Nothing happens on the 付帯サービス and 加算と表示 sheets of 実績管理 or on the 担当者設定 sheet; every other
    ''' sheet jumps to おしまい. There the row's tab-separated key sets the shared selected user key
    ''' and, when it has exactly two parts, the office key. Example: key "A&lt;tab&gt;B" gives user
    ''' "A" and office "B"; a three-part key sets only the user.
    ''' </summary>
    Public Overridable Sub クライアントForm_一覧リストClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)
        If Run.MinorNo = en.タブシート_番号.実績管理_付帯サービス OrElse Run.MinorNo = en.タブシート_番号.実績管理_加算と表示 Then
        Else
            If Not Run.MinorNo = en.タブシート_番号.日常業務_提供_担当者設定 Then GoTo おしまい
        End If
        Exit Sub
おしまい:
        ' The user list's selection is cleared before the new keys are set and refreshed after, so
        ' it redraws with the new selection.
        m利用者リスト.UnSelectRiyosyaList()
        Dim strList() As String = VB.Split(obj.内部キー, vbTab)
        If strList.Length >= 1 Then
            ' Selected対象年月日 changes only when the base-month combo has a selection whose key
            ' parses as a date.
            Selected利用者Key = strList(0) : If Me.画面_基準年月combo IsNot Nothing AndAlso Me.画面_基準年月combo.SelectedItem IsNot Nothing Then If IsDate(CType(Me.画面_基準年月combo.SelectedItem, cComboData).内部キー) Then Selected対象年月日 = CType(Me.画面_基準年月combo.SelectedItem, cComboData).内部キー
            If strList.Length = 2 Then Selected事業所Key = strList(1)
        End If
        m利用者リスト.RefreshRiyosyaList()
    End Sub
    ''' <summary>
    ''' Empty hook raised with the clicked row; derived screens may set isCancel.
    ''' </summary>
    Public Overridable Sub クライアントForm_一覧リストClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As c一覧ComboData)

    End Sub
    ''' <summary>
    ''' Pattern shared by the combo handlers: a hidden combo or no selection is ignored, and an
    ''' unchanged key returns early so no needless full reload happens.
    ''' </summary>
    Private Sub クライアントForm_担当者リスト_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LCombo As ComboBox = CType(sender, ComboBox)
        If LCombo.Visible = False Then Exit Sub
        If LCombo.SelectedIndex < 0 Then Exit Sub
        Dim key As String = CType(LCombo.SelectedItem, cComboData).内部キー
        If key = Me.Option担当者 Then Exit Sub
        Me.Option担当者 = key
        Me.Reload画面上のリスト(True) '全件リニューアル
    End Sub
    ''' <summary>
    ''' Changing the base month does more than other filters. It updates the shared Selected基準年月,
    ''' informs the user list, lets the derived screen re-read its data and recalculates each row's
    ''' insurance data before the reload.
    ''' </summary>
    Private Sub クライアントForm_基準年月リスト_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LCombo As ComboBox = CType(sender, ComboBox)
        If LCombo.Visible = False Then Exit Sub
        If LCombo.SelectedIndex < 0 Then Exit Sub

        m選択済_基準年月データ = CType(LCombo.SelectedItem, cComboData)
        ' The item's key has to parse as a date; CDate throws otherwise.
        Dim d As Date = CDate(m選択済_基準年月データ.内部キー)

        If d = Me.Option基準年月 Then Exit Sub
        '-- 共通設定の取得処理 ---------------------------------------------------
        Me.Option基準年月 = d
        Selected基準年月 = fc.d日付関係.西暦YM_Int(d)
        m利用者リスト.Select基準年月(d)
        ' The wait cursor covers the re-read, the recalculation and the reload, and is reset at
        ' the end.
        Run.クライアントForm.Cursor = Cursors.WaitCursor
        Me.一覧表示データ_読み直し()
        Me.データセット_現在情報更新()
        Me.Reload画面上のリスト(True) 'リストの再作成
        Run.クライアントForm.Cursor = Cursors.Default
    End Sub
    Private Sub クライアントForm_請求対象年月リスト_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LCombo As ComboBox = CType(sender, ComboBox)
        If LCombo.Visible = False Then Exit Sub
        If LCombo.SelectedIndex < 0 Then Exit Sub

        Dim key As String = CType(LCombo.SelectedItem, cComboData).内部キー

        If key = Me.Option請求対象年月 Then Exit Sub
        Me.Option請求対象年月 = key
        Me.Reload画面上のリスト(True) 'リストの再作成
    End Sub

    ''' <summary>
    ''' Empty hook called on base-month and reception-month changes, before row data is
    ''' recalculated; a derived screen refills 一覧データリスト here.
    ''' </summary>
    Public Overridable Sub 一覧表示データ_読み直し()

    End Sub
    Private Sub クライアントForm_事業所リスト_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim lcombo As ComboBox = CType(sender, ComboBox)
        If lcombo.Visible = False Then Exit Sub
        If lcombo.SelectedIndex < 0 Then Exit Sub
        '-- 共通設定の取得処理 ---------------------------------------------------
        Dim key As String = CType(lcombo.SelectedItem, cComboData).内部キー
        If key = Me.Option事業所 Then Exit Sub
        Me.Option事業所 = key
        Me.Reload画面上のリスト(True) '全件リニューアル
    End Sub
    ''' <summary>
    ''' The index comes straight from the reading selector; 1 means all readings, and Is条件_一致 shows
    ''' how the groups are matched.
    ''' </summary>
    Private Sub クライアントForm_MySelectYomi_Click(ByVal Index As Integer)
        Me.Optionよみ = Index
        Me.Reload画面上のリスト(True)
    End Sub
    ''' <summary>
    ''' The check state is inverted: checking stores False, so the list then keeps only rows whose
    ''' Chk有効 is False. Nothing is reloaded if the value did not change.
    ''' </summary>
    Private Sub クライアントForm_無効_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LCombo As CheckBox = CType(sender, CheckBox)
        If LCombo.Visible = False Then Exit Sub
        Dim check As Boolean = Not LCombo.Checked
        If Me.Option有効 = check Then Exit Sub
        Me.Option有効 = check
        Me.Reload画面上のリスト(True) 'リストの再作成
    End Sub
    ''' <summary>
    ''' These checkbox handlers copy Checked and reload without checking for an unchanged value, so
    ''' each click rebuilds the list.
    ''' </summary>
    Private Sub クライアントForm_国保連_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LCombo As CheckBox = CType(sender, CheckBox)
        If LCombo.Visible = False Then Exit Sub
        Me.Option国保連 = LCombo.Checked
        Me.Reload画面上のリスト(True) 'リストの再作成
    End Sub
    Private Sub クライアントForm_包括_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LCombo As CheckBox = CType(sender, CheckBox)
        If LCombo.Visible = False Then Exit Sub
        Me.Option包括 = LCombo.Checked
        Me.Reload画面上のリスト(True) 'リストの再作成
    End Sub
    Private Sub クライアントForm_利用者請求_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LCombo As CheckBox = CType(sender, CheckBox)
        If LCombo.Visible = False Then Exit Sub
        Me.Option利用者請求 = LCombo.Checked
        Me.Reload画面上のリスト(True) 'リストの再作成
    End Sub

    ''' <summary>
    ''' With True, clicking an already selected 居宅 or 予防 button is cancelled and nothing changes;
    ''' with False the same click clears the filter back to both.
    ''' </summary>
    Public Overridable Function Is居宅予防ボタン_完全トグル仕様() As Boolean
        '居宅ボタンを二度めクリックした場合はリセット処理にするならtrueにする。
        Return False
    End Function
    ''' <summary>
    ''' On an unselected button, the caption 居宅 or 予防 sets the code to 1 or 2 and unselects the
    ''' other button. On a selected button the code returns to 0. After the reload a sender that was
    ''' selected is unselected and isCancel is set, so the button ends up unselected along with code
    ''' 0.
    ''' </summary>
    Public Overridable Sub 利用者リストForm_居宅予防ボタン_Clicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        If sender._MyIs選択状態 Then
            If Is居宅予防ボタン_完全トグル仕様() Then
                isCancel = True : Exit Sub
            Else
                Me.Option居宅予防 = 0
            End If
        Else
            ' A caption other than 居宅 or 予防 leaves the code unchanged, but the list is still
            ' reloaded.
            If sender._My文字列 = "居宅" Then
                Me.Option居宅予防 = 1
                Me.画面_予防ボタン._MyIs選択状態 = False
                Me.画面_予防ボタン.Refresh()
            ElseIf sender._My文字列 = "予防" Then
                Me.Option居宅予防 = 2
                Me.画面_居宅ボタン._MyIs選択状態 = False
                Me.画面_居宅ボタン.Refresh()
            End If
        End If

        Me.Reload画面上のリスト(True) 'リストの再作成
        If sender._MyIs選択状態 Then
            sender._MyIs選択状態 = False : sender.Refresh() : isCancel = True
        End If
    End Sub
    Private Sub クライアントForm_要支援1Chk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LCombo As CheckBox = CType(sender, CheckBox)
        If LCombo.Visible = False Then Exit Sub
        Me.Option要支援1 = LCombo.Checked
        Me.Reload画面上のリスト(True) 'リストの再作成
    End Sub
    Private Sub クライアントForm_要支援2Chk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LCombo As CheckBox = CType(sender, CheckBox)
        If LCombo.Visible = False Then Exit Sub
        Me.Option要支援2 = LCombo.Checked
        Me.Reload画面上のリスト(True) 'リストの再作成
    End Sub
    Private Sub クライアントForm_要介護1Chk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LCombo As CheckBox = CType(sender, CheckBox)
        If LCombo.Visible = False Then Exit Sub
        Me.Option要介護1 = LCombo.Checked
        Me.Reload画面上のリスト(True) 'リストの再作成
    End Sub
    Private Sub クライアントForm_要介護2Chk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LCombo As CheckBox = CType(sender, CheckBox)
        If LCombo.Visible = False Then Exit Sub
        Me.Option要介護2 = LCombo.Checked
        Me.Reload画面上のリスト(True) 'リストの再作成
    End Sub
    Private Sub クライアントForm_要介護3Chk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LCombo As CheckBox = CType(sender, CheckBox)
        If LCombo.Visible = False Then Exit Sub
        Me.Option要介護3 = LCombo.Checked
        Me.Reload画面上のリスト(True) 'リストの再作成
    End Sub
    Private Sub クライアントForm_要介護4Chk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LCombo As CheckBox = CType(sender, CheckBox)
        If LCombo.Visible = False Then Exit Sub
        Me.Option要介護4 = LCombo.Checked
        Me.Reload画面上のリスト(True) 'リストの再作成
    End Sub
    Private Sub クライアントForm_要介護5Chk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LCombo As CheckBox = CType(sender, CheckBox)
        If LCombo.Visible = False Then Exit Sub
        Me.Option要介護5 = LCombo.Checked
        Me.Reload画面上のリスト(True) 'リストの再作成
    End Sub
    Private Sub クライアントForm_経過介護Chk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LCombo As CheckBox = CType(sender, CheckBox)
        If LCombo.Visible = False Then Exit Sub
        Me.Option経過介護 = LCombo.Checked
        Me.Reload画面上のリスト(True) 'リストの再作成
    End Sub
    Private Sub クライアントForm_未定Chk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LCombo As CheckBox = CType(sender, CheckBox)
        If LCombo.Visible = False Then Exit Sub
        Me.Option未定 = LCombo.Checked
        Me.Reload画面上のリスト(True) 'リストの再作成
    End Sub

    ''' <summary>
    ''' The three service-group checkboxes follow the same pattern; Is条件_一致 applies them only when
    ''' the 通所系 checkbox exists.
    ''' </summary>
    Private Sub クライアントForm_通所系サービスChk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LCombo As CheckBox = CType(sender, CheckBox)
        If LCombo.Visible = False Then Exit Sub
        Me.Option通所系サービス = LCombo.Checked
        Me.Reload画面上のリスト(True) 'リストの再作成
    End Sub
    Private Sub クライアントForm_短期系サービスChk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LCombo As CheckBox = CType(sender, CheckBox)
        If LCombo.Visible = False Then Exit Sub
        Me.Option短期系サービス = LCombo.Checked
        Me.Reload画面上のリスト(True) 'リストの再作成
    End Sub
    Private Sub クライアントForm_施設系サービスChk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LCombo As CheckBox = CType(sender, CheckBox)
        If LCombo.Visible = False Then Exit Sub
        Me.Option施設系サービス = LCombo.Checked
        Me.Reload画面上のリスト(True) 'リストの再作成
    End Sub

    ''' <summary>
    ''' Same sequence as the base-month handler: the key must parse as a date, and data is re-read
    ''' and row data recalculated before the reload.
    ''' </summary>
    Private Sub クライアントForm_cmb受付年月_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LCombo As ComboBox = CType(sender, ComboBox)
        If LCombo.Visible = False Then Exit Sub
        If LCombo.SelectedIndex < 0 Then Exit Sub
        Dim d As Date = CDate(CType(LCombo.SelectedItem, cComboData).内部キー)
        If d = Me.Option受付年月 Then Exit Sub
        Me.Option受付年月 = d
        '年月を変更 - 処理
        Run.クライアントForm.Cursor = Cursors.WaitCursor
        Me.一覧表示データ_読み直し()
        Me.データセット_現在情報更新()
        Me.Reload画面上のリスト(True) 'リストの再作成
        Run.クライアントForm.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' An empty key means all states; the field's initial Nothing compares equal to it, so the
    ''' first empty selection returns early.
    ''' </summary>
    Private Sub クライアントForm_cmb申込み状態_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LCombo As ComboBox = CType(sender, ComboBox)
        If LCombo.Visible = False Then Exit Sub
        If LCombo.SelectedIndex < 0 Then Exit Sub
        '-- 共通設定の取得処理 ---------------------------------------------------
        Dim key As String = CType(LCombo.SelectedItem, cComboData).内部キー
        If key = Me.Option申込み状態 Then Exit Sub
        Me.Option申込み状態 = key
        Me.Reload画面上のリスト(True) '全件リニューアル
    End Sub
    Private Sub クライアントForm_cmb支援事業者_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LCombo As ComboBox = CType(sender, ComboBox)
        If LCombo.Visible = False Then Exit Sub
        If LCombo.SelectedIndex < 0 Then Exit Sub
        '-- 共通設定の取得処理 ---------------------------------------------------
        Dim key As String = CType(LCombo.SelectedItem, cComboData).内部キー
        If key = Me.Option支援事業者 Then Exit Sub
        Me.Option支援事業者 = key

        Me.Reload画面上のリスト(True) '全件リニューアル
    End Sub

    ''' <summary>
    ''' MyBtn(i) stands for code SsId(i). A click on the selected button sets the code to 0;
    ''' otherwise the clicked button's position picks the code. Every button whose code differs from
    ''' the result is then unselected.
    ''' </summary>
    Protected Overridable Sub 利用者リストForm_サービス種類ボタン_Clicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        Dim MyBtn() As MyButton = {
                    Me.画面_Btnサービス種類11, Me.画面_Btnサービス種類12, Me.画面_Btnサービス種類13, Me.画面_Btnサービス種類14,
                    Me.画面_Btnサービス種類15, Me.画面_Btnサービス種類16, Me.画面_Btnサービス種類17, Me.画面_Btnサービス種類31,
                    Me.画面_Btnサービス種類72,
                     Me.画面_Btnサービス種類71, Me.画面_Btnサービス種類99
                    }
        Dim SsId() As Integer = {11, 12, 13, 14, 15, 16, 17, 31, 72, 71, 99}
        If sender._MyIs選択状態 Then
            Me.Optionサービス種類 = 0
        Else
            For i As Integer = 0 To MyBtn.Length - 1
                If MyBtn(i) Is Nothing Then Continue For
                ' Equals on controls compares references, so only the clicked instance matches.
                If sender.Equals(MyBtn(i)) Then
                    Me.Optionサービス種類 = SsId(i) : Exit For
                End If
            Next
        End If
        For i As Integer = 0 To MyBtn.Length - 1
            If MyBtn(i) Is Nothing Then Continue For
            ' When the code is 0 no button is skipped, so every button, the sender included, is
            ' unselected.
            If SsId(i) = Me.Optionサービス種類 Then Continue For
            MyBtn(i)._MyIs選択状態 = False : MyBtn(i).Refresh()
        Next
        If sender._MyIs選択状態 = True Then
            Me.Reload画面上のリスト(True) 'リストの再作成 Selected無
            sender._MyIs選択状態 = False : sender.Refresh() : isCancel = True
        Else
            ' Example: clicking the unselected type-12 button sets the code to 12, unselects the
            ' others, and this line marks it selected because the code is not 0. Clicking it again
            ' sets the code to 0, the loop above unselects it, and this line leaves it unselected.
            sender._MyIs選択状態 = Not (0 = Me.Optionサービス種類)
            sender.Refresh()
            Me.Reload画面上のリスト(True) 'リストの再作成 Selected無
        End If
    End Sub
#End Region

    '-- 一覧データの作成ルール --------------------------------------------------
    Private m一覧データリスト As List(Of c一覧表示_データクラス)
    ''' <summary>
    ''' Created on first read, so the getter never returns Nothing; the setter can still replace the
    ''' list with any other.
    ''' </summary>
    Public Property 一覧データリスト() As List(Of c一覧表示_データクラス)
        Get
            If m一覧データリスト Is Nothing Then
                m一覧データリスト = New List(Of c一覧表示_データクラス)
            End If
            Return m一覧データリスト
        End Get
        Set(ByVal value As List(Of c一覧表示_データクラス))
            m一覧データリスト = value
        End Set
    End Property
    Private mClick利用者_内部キー As String
    ''' <summary>
    ''' Forgets the remembered key and clears the list selection; the next reload then takes its key
    ''' from Get選択済みキー情報.
    ''' </summary>
    Public Sub UnSelect()
        Me.m選択済み_内部キー = ""
        If Me.画面_SelectList IsNot Nothing Then
            Me.画面_SelectList.MyGradSelectList1.ListIndex = -1
        End If
    End Sub
    '-- 画面上のリストの作成 ----------------------------------------------------
    Private m選択済み_内部キー As String = ""
    Private m表示データリスト As List(Of c一覧表示_データクラス)
    ''' <summary>
    ''' Created on first read like 一覧データリスト; Renew表示用リストBy条件一致 replaces it on every reload.
    ''' </summary>
    Public Property 表示データリスト() As List(Of c一覧表示_データクラス)
        Get
            If m表示データリスト Is Nothing Then m表示データリスト = New List(Of c一覧表示_データクラス)
            Return m表示データリスト
        End Get
        Set(ByVal value As List(Of c一覧表示_データクラス))
            m表示データリスト = value
        End Set
    End Property
    ''' <summary>
    ''' Header labels registered for sorting; each Name is both the sort key and the plain caption
    ''' that is restored when another header is sorted.
    ''' </summary>
    Private mソート項目リスト As New List(Of Label)
    ''' <summary>
    ''' Rebuilds 一覧データリスト from scratch. Users pass Is利用者_一覧リスト_登録可能 and become rows through
    ''' データセット_キャッシュ利用者; other objects go to データセット_キャッシュその他. A Nothing array leaves the current
    ''' list untouched, and Nothing entries are skipped.
    ''' </summary>
    Public Overridable Sub Make初期データリスト(ByVal LoadList() As Object)
        If LoadList Is Nothing Then Exit Sub
        Me.一覧データリスト = New List(Of c一覧表示_データクラス)

        '-- ループ -----------------------------------------
        Dim d As Object
        For Each d In LoadList
            If d Is Nothing Then Continue For
            '*** 必要な情報を抽出 *************************************************
            If TypeOf d Is cCashRiyosya Then
                Dim rd As cCashRiyosya = CType(d, cCashRiyosya)
                If rd.Sei = "被保険者証" Then
                    rd = rd
                End If
                If Me.Is利用者_一覧リスト_登録可能(rd) Then
                    Me.一覧データリスト.Add(Me.データセット_キャッシュ利用者(rd))
                End If
            Else
                Me.一覧データリスト.Add(Me.データセット_キャッシュその他(d))
            End If
        Next
        ' Insurance data depends on the base month and the tab, so it is filled for all rows only
        ' after the whole list is built.
        Me.データセット_現在情報更新()
    End Sub
    ''' <summary>
    ''' The default admits every user; derived screens can narrow it.
    ''' </summary>
    Public Overridable Function Is利用者_一覧リスト_登録可能(ByVal cr As cCashRiyosya) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Builds the row and fills it through the overridable ByRef overload, so a derived override
    ''' also fills the rows built here.
    ''' </summary>
    Private Function データセット_キャッシュ利用者(ByVal rd As cCashRiyosya) As c一覧表示_データクラス
        Dim id As New c一覧表示_データクラス
        Me.データセット_キャッシュ利用者(rd, id)
        Return id
    End Function
    ''' <summary>
    ''' Only registered labels take part in the arrow reset; registering the same label twice gives
    ''' it two click handlers.
    ''' </summary>
    Public Sub ソート項目登録(ByVal iソート項目 As Label)
        mソート項目リスト.Add(iソート項目)
        AddHandler iソート項目.Click, AddressOf クライアントForm_項目ソート
    End Sub
    ''' <summary>
    ''' Sets the shared sort mode from the label's Name, then cycles the caption. No arrow sorts and
    ''' shows ▲; ▲ sorts, reverses and shows ▼; ▼ rebuilds the list from mCashManager.mRiyosya in
    ''' load order and shows no arrow. Other registered labels lose their arrows.
    ''' </summary>
    Public Overridable Sub クライアントForm_項目ソート(ByVal sender As Object, ByVal e As EventArgs)
        '<共通項目のソート処理>
        '現時点で並び替えできいる大項目はこのすべて-------------------------------------------------------------
        Dim ソート対象ラベル As Label = TryCast(sender, Label)
        Dim L As Label = ソート対象ラベル
        Select Case L.Name
            Case "申請区分"
                ' The mode is a Shared field of c一覧表示_データクラス, so it affects any list of that type
                ' sorted later, not only this one.
                c一覧表示_データクラス.一覧_ソート_mode = en.一覧_ソート_Mode.利用者_申請区分
            Case "被保険者証有効期限" : c一覧表示_データクラス.一覧_ソート_mode = en.一覧_ソート_Mode.利用者_被保険者証_有効期限
            Case "住所"
                c一覧表示_データクラス.一覧_ソート_mode = en.一覧_ソート_Mode.利用者_住所

            Case "居宅サービス計画"
                c一覧表示_データクラス.一覧_ソート_mode = en.一覧_ソート_Mode.居宅サービス計画_日付_居宅計画書
            Case "予防サービス計画"
                c一覧表示_データクラス.一覧_ソート_mode = en.一覧_ソート_Mode.居宅サービス計画_日付_予防計画書
            Case "経過記録"
                c一覧表示_データクラス.一覧_ソート_mode = en.一覧_ソート_Mode.居宅サービス計画_日付_経過記録

            Case "モニタリング"
                c一覧表示_データクラス.一覧_ソート_mode = en.一覧_ソート_Mode.居宅サービス計画_日付_モニタリング

            Case "簡易版アセスメント"
                c一覧表示_データクラス.一覧_ソート_mode = en.一覧_ソート_Mode.アセスメント_日付_簡易

            Case "ガイドライン"
                c一覧表示_データクラス.一覧_ソート_mode = en.一覧_ソート_Mode.アセスメント_日付_ガイドライン

            Case "包括的自立支援"
                c一覧表示_データクラス.一覧_ソート_mode = en.一覧_ソート_Mode.アセスメント_日付_包括的自立支援

            Case "担当者会議"
                c一覧表示_データクラス.一覧_ソート_mode = en.一覧_ソート_Mode.アセスメント_日付_基本調査票

            Case "提供サービス計画"
                c一覧表示_データクラス.一覧_ソート_mode = en.一覧_ソート_Mode.提供サービス計画_日付
            Case "提供サービス報告"
                c一覧表示_データクラス.一覧_ソート_mode = en.一覧_ソート_Mode.提供サービス報告_日付

            Case "訪問看護_指示書"
                c一覧表示_データクラス.一覧_ソート_mode = en.一覧_ソート_Mode.提供サービス計画_訪問看護指示書_開始日付
            Case "訪問看護_指示書_終了"
                c一覧表示_データクラス.一覧_ソート_mode = en.一覧_ソート_Mode.提供サービス計画_訪問看護指示書_終了日付
            Case "訪問看護_情報提供書"
                c一覧表示_データクラス.一覧_ソート_mode = en.一覧_ソート_Mode.提供サービス計画_訪問看護情報提供書_日付

            Case "提供経過記録"
                c一覧表示_データクラス.一覧_ソート_mode = en.一覧_ソート_Mode.提供_経過記録_日付

            ' A label whose Name has no mode only causes a reload; neither order nor captions
            ' change.
            Case Else
                Me.Reload画面上のリスト(True) : Exit Sub '見出し中央をクリックしてしまったとき
        End Select
        Using New cWaitカーソル(Getフォーム_クライアント(), True)
            For Each lb As Label In mソート項目リスト
                If sender.Equals(lb) Then Continue For
                lb.Text = lb.Name
            Next
            ' The arrow is read back from the caption, so the caption is the only record of this
            ' header's current direction.
            If InStr(L.Text, "▲") > 0 Then
                ' List.Sort with no comparer uses the element type's own comparison; reversing the
                ' ascending result gives the descending order.
                Me.一覧データリスト.Sort()
                Me.一覧データリスト.Reverse()
                L.Text = L.Name & "▼"
            ElseIf InStr(L.Text, "▼") > 0 Then
                ' Rebuilding from the cached users restores load order, and データセット_現在情報更新 runs
                ' again inside Make初期データリスト.
                Me.Make初期データリスト(mCashManager.mRiyosya) '再度、並び変え開始LoadList
                L.Text = L.Name
            Else
                Me.一覧データリスト.Sort()
                L.Text = L.Name & "▲"
            End If
            ' A renewing reload redraws the display in the new order.
            Me.Reload画面上のリスト(True)
        End Using
    End Sub
    ''' <summary>
    ''' Copies the user's reading (family and given kana joined by one space), staff, validity and
    ''' latest document dates into the row; fields that depend on the insurance card are left to
    ''' データセット_現在情報更新.
    ''' </summary>
    Public Overridable Sub データセット_キャッシュ利用者(ByVal rd As cCashRiyosya, ByRef id As c一覧表示_データクラス)
        If rd.Sei = "被保険者" Then
            rd = rd
        End If
        id.利用者キャッシュデータ = rd
        id.よみ = rd.KanaSei & " " & rd.KanaMei
        id.担当者 = rd.TantosyaId

        id.Chk有効 = rd.IsYuko

        id.Dis基本調査票Date = rd.K_基本調査票_最新作成日
        id.Dis担当者会議Date = rd.K_会議要点_最新作成日
        id.Dis居宅サービス計画Date = rd.K_サービス計画書_最新作成日
        id.Dis予防サービス計画Date = rd.K_予防S計画書_最新作成日
        id.DisモニタリングDate = rd.K_モニタリング_最新作成日
        id.Dis経過記録Date = rd.K_経過記録_最新作成日

        id.Dis簡易アセスメントDate = rd.A_簡易アセスメント_最新作成日

        id.DisガイドラインDate = rd.A_ガイドライン_最新作成日

        id.Dis提供_経過記録Date = rd.K_提供_経過記録_最新作成日
    End Sub
    ''' <summary>
    ''' For each row with a user cache, chooses the insurance card for the relevant date and derives
    ''' the display fields from it. Every row, with or without a user, is then passed to SetData1行分
    ''' for screen-specific fields.
    ''' </summary>
    Public Sub データセット_現在情報更新()
        '現在ステータスを更新
        For Each id As c一覧表示_データクラス In Me.一覧データリスト
            If id.利用者キャッシュデータ IsNot Nothing Then
                ' The user-information, assessment and care-plan tabs, or an unset base month, use
                ' the current moment; other tabs use the chosen base month.
                If isNullDate(Option基準年月) OrElse
                    Run.MajorNo = en.タブボタン_番号.利用者情報 OrElse
                    Run.MajorNo = en.タブボタン_番号.アセスメント OrElse
                    Run.MajorNo = en.タブボタン_番号.居宅サービス計画 Then
                    id.被保険者証データ = id.利用者キャッシュデータ.GetHokensyoInf(Now, False, "")
                Else
                    id.被保険者証データ = id.利用者キャッシュデータ.GetHokensyoInf(Option基準年月, False, "")
                End If
                ' When that lookup gives no insurance number, a second lookup uses the fixed
                ' far-future date. The exception is the 加算と表示 sheet of 実績管理 in 居宅支援 mode, where
                ' the empty result is kept.
                If "" = id.被保険者証データ.HihoNo Then
                    If Is居宅支援モード AndAlso Run.MajorNo = en.タブボタン_番号.実績管理 AndAlso
                        Run.MinorNo = en.タブシート_番号.実績管理_加算と表示 Then
                        '----日付無指定の場合にはなにもしないことにする！---------------------
                    Else
                        id.被保険者証データ = id.利用者キャッシュデータ.GetHokensyoInf(#12/31/2099#, False, "")
                    End If
                End If
                ' From here on the row always has a card object, even if it is an empty one.
                If id.被保険者証データ Is Nothing Then id.被保険者証データ = New cCashHokensyo
                '全員表示(Option他の行に届け出のある利用者も表示する＝true)でただしく表示(基準年月をさして検索)
                id.要介護度 = id.被保険者証データ.Yokaigodo
                id.申請区分 = id.被保険者証データ.SinseiKubun
                id.Chk予防 = id.被保険者証データ.IsYobo

                '-- <各ボタン Dis>-------------------------------------------------------
                id.Dis利用者名 = id.利用者キャッシュデータ.simei
                id.Dis被保険者番号 = id.被保険者証データ.HihoNo
                id.Dis要介護度 = id.被保険者証データ.Yokaigodo
                ' An unset expiry becomes 12 spaces instead of an empty string, so the text keeps
                ' a fixed width.
                If Not isNullDate(id.被保険者証データ.syuryoBi(False)) Then
                    id.Dis被保険者証有効期限 = 和暦YMD(id.被保険者証データ.syuryoBi(False), False)
                Else
                    id.Dis被保険者証有効期限 = Space(12)
                End If

                '担当者名を読込-------------------
                id.Dis担当者名 = id.利用者キャッシュデータ.TantosyaMei

                id.表示用_申請区分 = id.被保険者証データ.SinseiKubun

                Dim 支援事業所番号 As String = ""
                Dim 支援事業所名 As String = ""

                ' The first argument is 46 when the card is 予防 and 43 otherwise. The office number
                ' variable is passed in empty and stored afterwards as the row's supporting
                ' office, which the 支援事業者 filter compares.
                mCashManager.Get_サービス事業所情報_JigyosyoNo( _
                                                            CInt(IIf(id.被保険者証データ.IsYobo, 46, 43)), _
                                                            id.被保険者証データ.SiteiJigyosyoNo43_Jno, _
                                                            支援事業所番号, _
                                                            支援事業所名, _
                                                            False, _
                                                            "", _
                                                            "")
                id.表示用_FK_支援事業所 = 支援事業所番号
                ' These marks are set only when the flag is true; a row that already holds a mark
                ' keeps it.
                If id.利用者キャッシュデータ.Is中山間地域に居住 Then
                    id.利用者_中山間地域居住 = "中山間"
                End If
                If id.利用者キャッシュデータ.Is独居高齢者 Then
                    id.利用者_独居高齢者 = "独居"
                End If
                id.利用者_認知症度 = id.被保険者証データ.認知症
            End If
            '* <個別の調整> *************************************************
            Me.SetData1行分(id)
        Next
    End Sub
    ''' <summary>
    ''' Hook run for each row after the common fields are filled, including rows without user data.
    ''' </summary>
    Public Overridable Sub SetData1行分(ByVal id As c一覧表示_データクラス)
    End Sub
    ''' <summary>
    ''' Fallback selection key used when the list has neither a current selection nor a remembered
    ''' key; it defaults to the shared selected user key.
    ''' </summary>
    Public Overridable Function Get選択済みキー情報() As String
        Return Selected利用者Key
    End Function
    ''' <summary>
    ''' Refilters the rows and remembers the selected key. When the list is empty or isRenew is True
    ''' it clears and refills the list, then reselects the row whose key matches. The list is hidden
    ''' during the rebuild and shown again afterwards.
    ''' </summary>
    Public Overridable Sub Reload画面上のリスト(Optional ByVal isRenew As Boolean = False)
        ' Without the client form there is nothing to draw into, so the reload is skipped.
        If Run.クライアントForm Is Nothing Then Exit Sub
        Dim lb As My一覧SelectList = Me.画面_SelectList
        If lb Is Nothing Then MsgBox("MyNameListのインスタンスがNothing") : If _IsDebug() Then Debugger.Break()

        Call Renew表示用リストBy条件一致()

        lb.Visible = False
        ' The current selection wins over the key remembered from an earlier reload; Get選択済みキー情報
        ' is used only when both are missing.
        If 0 <= lb.ListIndex AndAlso lb.ListIndex < lb.List.Count Then
            m選択済み_内部キー = lb.List(lb.ListIndex).内部キー
        Else
            If "" = m選択済み_内部キー Then
                m選択済み_内部キー = Me.Get選択済みキー情報()
            End If
        End If

        ' An empty list forces a rebuild even when isRenew was passed as False.
        If lb.List.Count = 0 Or isRenew Then
            isRenew = True
            lb.ListClear()
        End If
        lb.BeginUpdate()
        Dim j As Integer = 0
        Dim k As Integer = -1
        Dim K1 As Integer = lb.List.Count
        ' Rows with user data or billing history are drawn by Display1行分; a row with none of the
        ' checked data keeps an entry with no text.
        For Each id As c一覧表示_データクラス In Me.表示データリスト
            If id Is Nothing Then Continue For
            Dim cd As New c一覧ComboData(False, "", "", "")
            If id.利用者キャッシュデータ IsNot Nothing Then
                Call Display1行分(cd, id)
            ElseIf id.事業所キャッシュデータ IsNot Nothing Then
                MsgBox("事業所用のRenewListOver()を作成！") : Stop
            ElseIf id.Is請求履歴 Then
                Call Display1行分(cd, id)

            End If
            ' Items are added only when renewing.
            If isRenew Then
                lb.ListAdd(cd)
                ' The match uses the key that Display1行分 put into cd. An empty key never matches,
                ' and with duplicate keys the last match wins.
                If Not "" = cd.内部キー AndAlso cd.内部キー = m選択済み_内部キー Then
                    k = lb.List.Count - 1
                End If
            End If
        Next
        lb.EndUpdate()
        ' With no match the selection is cleared instead of keeping an old index.
        If 0 <= k Then
            lb.ListIndex = k
        Else
            lb.ListIndex = -1
        End If
        lb.Visible = True
        Call Show表示件数()
    End Sub
    ''' <summary>
    ''' Counts the filtered rows, not the whole data list.
    ''' </summary>
    Public Overridable Sub Show表示件数()
        Me.画面_lbl表示件数.Text = "表示件数：" & Null2Int(Me.表示データリスト.Count) & "件"
    End Sub
    ''' <summary>
    ''' Appends one coloured text piece at x position 文字表示位置 to the row's piece list, with bold and
    ''' proportional-font flags.
    ''' </summary>
    Public Shared Sub Create表示項目(ByRef cd As c一覧ComboData,
         ByVal 文字列 As String,
         ByVal 文字表示位置 As Integer,
         ByVal 文字色 As Color,
         Optional ByVal is太字 As Boolean = False,
         Optional ByVal isプロポーショナルフォント As Boolean = False,
         Optional ByVal フォントサイズ As Integer = 9)
        Dim d As New cComboData.ComboTextItem
        d.表示テキスト = 文字列
        d.表示位置 = 文字表示位置
        d.表示色 = 文字色
        d.Is色指定 = True
        d.Is表示テキスト太字 = is太字
        d.Isプロポーショナルフォント = isプロポーショナルフォント
        cd.表示テキスト情報.Add(d)
    End Sub

    ''' <summary>
    ''' Default row layout: name, insurance number, application category and care level at x = 2,
    ''' 110, 182 and 234. The name and care level are red when there is no card or number, use the
    ''' 予防 colour from PropIni when the card is 予防, and are black otherwise.
    ''' </summary>
    Public Overridable Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)

        Dim 表示用_x As Integer = 2
        Dim b黒基本色 As Color = Color.Black
        Dim b黒基本色ではなく緑 = PropIni.Get介護予防_文字色()
        cd.表示テキスト情報 = New List(Of cComboData.ComboTextItem)

        Dim bColor_有効 As Color = Color.Black
        If id.被保険者証データ Is Nothing OrElse id.被保険者証データ.HihoNo = "" Then
            bColor_有効 = Color.Red
        ElseIf id.被保険者証データ.IsYobo Then
            bColor_有効 = b黒基本色ではなく緑
        Else
            bColor_有効 = b黒基本色
        End If
        ' Formatting an empty string followed by a space puts one leading space before the name,
        ' which is cut to its first 8 characters.
        Create表示項目(cd, String.Format("{0} {1}", "", Mid(id.Dis利用者名, 1, 8)), 表示用_x, bColor_有効)

        表示用_x += 108
        Create表示項目(cd, id.Dis被保険者番号, 表示用_x, b黒基本色)
        Dim color_申請輪郭線 As Color = Color.Black
        ' Fills Dis申請区分 and the outline colour from the first character of the category code.
        Call Edit申請区分(id.申請区分, id.Dis申請区分, color_申請輪郭線)

        表示用_x += 72
        Create表示項目(cd, id.Dis申請区分, 表示用_x, color_申請輪郭線)

        表示用_x += 52
        Create表示項目(cd, id.Dis要介護度, 表示用_x, bColor_有効)

    End Sub
    ''' <summary>
    ''' Maps the first character: 1 to 3 give blue labels, 4 and 5 black ones, N a red one. Any
    ''' other first character leaves o申請区分 as it was passed in and the colour black. Example: a code
    ''' starting with "3" gives 更新申請 in blue.
    ''' </summary>
    Public Sub Edit申請区分(ByVal i申請区分 As String, ByRef o申請区分 As String, ByRef o色 As Color)
        o色 = Color.Black '初期値
        Select Case Mid(i申請区分, 1, 1)
            Case "1" : o申請区分 = "新規申請" : o色 = Color.Blue
            Case "2" : o申請区分 = "変更申請" : o色 = Color.Blue
            Case "3" : o申請区分 = "更新申請" : o色 = Color.Blue
            Case "4" : o申請区分 = "認定新規"
            Case "5" : o申請区分 = "認定継続"
            Case "N" : o申請区分 = "その他" : o色 = Color.Red
        End Select
    End Sub
    ''' <summary>
    ''' Derived screens return False to switch off the 居宅/予防 tests in Is条件_一致.
    ''' </summary>
    Public Overridable Function Is居宅と予防の判定あり() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Decides whether a row is shown. On the 利用者情報_一覧 sheet only the reading, validity and staff
    ''' tests apply. Elsewhere a chain of base tests runs first, followed by the care-level,
    ''' billing-month, billing-destination, supporting-office, reading, reception-month,
    ''' application-state and service-group tests, in that order.
    ''' </summary>
    Public Overridable Function Is条件_一致(ByVal id As c一覧表示_データクラス) As Boolean
        Dim 表示対象 As Boolean = True
        Dim CheckGroup(11) As Boolean : _
            CheckGroup(0) = False : _
            CheckGroup(1) = False : _
            CheckGroup(2) = False : _
            CheckGroup(3) = False : _
            CheckGroup(4) = False : _
            CheckGroup(5) = False : _
            CheckGroup(6) = False : _
            CheckGroup(7) = False : _
            CheckGroup(8) = False : _
            CheckGroup(9) = False : _
            CheckGroup(10) = False : _
            CheckGroup(11) = False : _
            _
        Dim kana(10) As String : _
            kana(0) = "" : _
            kana(1) = "あいうえお" : _
            kana(2) = "かきくけこがぎぐげご" : _
            kana(3) = "さしすせそざじずぜぞ" : _
            kana(4) = "たちつてとだぢづでど" : _
            kana(5) = "なにぬねの" : _
            kana(6) = "はひふへほばびぶべぼぱぴぷぺぽ" : _
            kana(7) = "まみむめも" : _
            kana(8) = "やゆよ" : _
            kana(9) = "らりるれろ" : _
            kana(10) = "わをん" : _
            _
        Dim nIndex As Integer = 0
        ' A Nothing row is never shown.
        If id Is Nothing Then
            Return False
        End If
        ' Scans groups 10 down to 1 for the first reading character after To全角ひらがな conversion. An
        ' unmatched or empty reading ends the loop at 0, which becomes 11. Example: よみ "さとう" stops
        ' at group 3, so the row matches Optionよみ 4.
        For nIndex = UBound(kana) To 1 Step -1
            If "" <> id.よみ AndAlso VB.InStr(kana(nIndex), fc.s文字関係.To全角ひらがな(Mid(id.よみ, 1, 1))) > 0 Then
                Exit For
            End If
        Next
        If nIndex = 0 Then nIndex = 11
        ' This sheet returns here, so none of the later filters apply to it.
        If Run.MinorNo = en.タブシート_番号.利用者情報_一覧 Then
            If 1 < Me.Optionよみ Then
                ' With Optionよみ k above 1, the row passes only when its group is k-1.
                If 0 < nIndex AndAlso (Me.Optionよみ = 1 Or nIndex = Me.Optionよみ - 1) Then
                Else
                    Return False
                End If
            End If
            ' With the 無効 box supplied, validity must equal Option有効 exactly, so the list shows
            ' either valid rows or invalid rows.
            If Not Me.画面_無効Check Is Nothing AndAlso Not id.Chk有効 = Me.Option有効 Then
                Return False
            End If
            ' The staff test applies only when the staff combo exists and a staff key is chosen.
            If Not Me.画面_担当者combo Is Nothing AndAlso Not Me.Option担当者 = "" Then
                If Not id.担当者 = Me.Option担当者 Then Return False
            End If
            Return True
        Else
            If Not id.利用者キャッシュデータ Is Nothing Then
                If id.利用者キャッシュデータ.Sei = "被保険者証" Then
                    id = id
                End If
            End If
            ' The base tests form an ElseIf chain in which the first hit hides the row: validity,
            ' staff (not on 予定管理 or 実績管理), office, then 居宅/予防 code 1 or 2 against Chk予防. Any
            ' non-zero code also hides rows where Is医療 is set.
            If Not Me.画面_無効Check Is Nothing AndAlso Not id.Chk有効 = Me.Option有効 Then
                表示対象 = False
            ElseIf Not (Run.MajorNo = en.タブボタン_番号.予定管理 OrElse
                    Run.MajorNo = en.タブボタン_番号.実績管理) AndAlso
                        Not Me.画面_担当者combo Is Nothing AndAlso
                        Not Me.Option担当者 = "" AndAlso Not id.担当者 = Me.Option担当者 Then
                表示対象 = False
            ElseIf Not Me.画面_事業所情報combo Is Nothing AndAlso Not Me.Option事業所 = "" AndAlso
                Not id.内部キー_FK_事業者 = Me.Option事業所 Then
                表示対象 = False
            ElseIf Is居宅と予防の判定あり() AndAlso
                    Not Me.画面_予防ボタン Is Nothing AndAlso Me.Option居宅予防 = 1 AndAlso id.Chk予防 Then
                表示対象 = False
            ElseIf Is居宅と予防の判定あり() AndAlso
                    Not Me.画面_予防ボタン Is Nothing AndAlso Me.Option居宅予防 = 2 AndAlso Not id.Chk予防 Then
                表示対象 = False
            ElseIf Is居宅と予防の判定あり() AndAlso
                    Not Me.画面_予防ボタン Is Nothing AndAlso Not Me.Option居宅予防 = 0 AndAlso id.Is医療 Then
                表示対象 = False
            End If
        End If
        ' Everything below runs only for rows that passed the base tests, so none of it can bring
        ' back a row hidden there.
        If 表示対象 Then

            ' The care-level block runs only when the 要支援1 checkbox is supplied, and it then also
            ' reads the other care-level, 無効 and 未定 checkboxes.
            If Not Me.画面_要支援1Check Is Nothing Then
                If 0 < VB.InStr(id.Dis利用者名, "山田") Then
                    id = id
                End If

                ' If any box is checked the row starts hidden and is let back in by the first rule
                ' that matches: invalid with 無効, an unsettled card with 未定, or matching care-level
                ' text with its box.
                If Me.画面_無効Check.Checked OrElse
                    Me.画面_未定Check.Checked OrElse
                    Me.画面_要支援1Check.Checked OrElse
                    Me.画面_要支援2Check.Checked OrElse
                    Me.画面_要介護1Check.Checked OrElse
                    Me.画面_要介護2Check.Checked OrElse
                    Me.画面_要介護3Check.Checked OrElse
                    Me.画面_要介護4Check.Checked OrElse
                    Me.画面_要介護5Check.Checked Then

                    表示対象 = False
                    ' 未定 admits two kinds of row: those whose card has no number, starts after
                    ' today, ended before today or has no care level, and those that have a number
                    ' but a category not starting with 4 or 5.
                    If Me.画面_無効Check.Checked AndAlso Not id.Chk有効 Then
                        表示対象 = True
                    ElseIf Me.画面_未定Check.Checked AndAlso
                        (id.被保険者証データ.HihoNo = "" OrElse
                         id.被保険者証データ.開始年月日(False) > fc.d日付関係.西暦YMD(fc.d日付関係.当日()) OrElse
                         id.被保険者証データ.syuryoBi(False) < fc.d日付関係.西暦YMD(fc.d日付関係.当日()) OrElse
                         id.被保険者証データ.Yokaigodo = "") Then
                        表示対象 = True
                    ElseIf Me.画面_未定Check.Checked AndAlso Not id.被保険者証データ.HihoNo = "" AndAlso Not Mid(id.被保険者証データ.SinseiKubun, 1, 1) = "4" AndAlso Not Mid(id.被保険者証データ.SinseiKubun, 1, 1) = "5" Then
                        表示対象 = True
                    ElseIf Me.画面_要支援1Check.Checked AndAlso id.Dis要介護度 = "要支援１" Then
                        表示対象 = True
                    ElseIf Me.画面_要支援2Check.Checked AndAlso id.Dis要介護度 = "要支援２" Then
                        表示対象 = True
                    ElseIf Me.画面_要介護1Check.Checked AndAlso id.Dis要介護度 = "要介護１" Then
                        表示対象 = True
                    ElseIf Me.画面_要介護2Check.Checked AndAlso id.Dis要介護度 = "要介護２" Then
                        表示対象 = True
                    ElseIf Me.画面_要介護3Check.Checked AndAlso id.Dis要介護度 = "要介護３" Then
                        表示対象 = True
                    ElseIf Me.画面_要介護4Check.Checked AndAlso id.Dis要介護度 = "要介護４" Then
                        表示対象 = True
                    ElseIf Me.画面_要介護5Check.Checked AndAlso id.Dis要介護度 = "要介護５" Then
                        表示対象 = True
                    End If

                Else
                    ' With none of the boxes checked and 経過介護 unchecked, a row stays only when it has a care level
                    ' and a category starting with "4" or "5". Is居住モード keeps every row instead.
                    If Not Me.Option経過介護 AndAlso Not Me.画面_無効Check.Checked AndAlso Not Me.画面_要支援1Check.Checked AndAlso Not Me.画面_要支援2Check.Checked AndAlso Not Me.画面_要介護1Check.Checked AndAlso Not Me.画面_要介護2Check.Checked AndAlso Not Me.画面_要介護3Check.Checked AndAlso Not Me.画面_要介護4Check.Checked AndAlso Not Me.画面_要介護5Check.Checked Then
                        '経過介護にチェックが入っていない場合の処理
                        If Not id.被保険者証データ.Yokaigodo = "" AndAlso
                            (Mid(id.被保険者証データ.SinseiKubun, 1, 1) = "4" OrElse Mid(id.被保険者証データ.SinseiKubun, 1, 1) = "5") Then
                            表示対象 = True '経過介護対象者
                        ElseIf Is居住モード Then
                            表示対象 = True
                        Else
                            表示対象 = False
                        End If
                    End If
                End If 'IsNot Nothing
            End If
            ' Both sides are month text, so the row's date goes through 和暦YM; an empty option
            ' means no billing-month filter.
            If Not Me.画面_請求対象年月combo Is Nothing Then
                If Not Me.Option請求対象年月 = "" AndAlso Not (Me.Option請求対象年月 = fc.d日付関係.和暦YM(id.表示用_請求対象年月, False)) Then 表示対象 = False
                '請求対象年月
            End If
            ' Substring matches on 表示用_請求先: a row passes when the word of any checked box appears
            ' in it, or when no box is checked. Example: with 国保連 checked, a 請求先 containing 国保連
            ' keeps the row.
            If Not Me.画面_国保連Check Is Nothing Then
                Dim Is基本 As Boolean = False
                If Me.画面_国保連Check.Checked AndAlso InStr(id.表示用_請求先, "国保連") > 0 Then Is基本 = True
                If Me.画面_包括Check.Checked AndAlso InStr(id.表示用_請求先, "包括") > 0 Then Is基本 = True
                If Me.画面_利用者請求Check.Checked AndAlso InStr(id.表示用_請求先, "利用者") > 0 Then Is基本 = True
                If Not Me.画面_国保連Check.Checked AndAlso
                    Not Me.画面_包括Check.Checked AndAlso
                    Not Me.画面_利用者請求Check.Checked Then Is基本 = True

                If Is基本 = False Then 表示対象 = False
                '請求先
            End If
            ' Compared with the office number stored by データセット_現在情報更新.
            If Not Me.画面_支援事業者combo Is Nothing Then
                If Not Me.Option支援事業者 = "" AndAlso Not id.表示用_FK_支援事業所 = Me.Option支援事業者 Then 表示対象 = False


            End If

            ' The same reading-group test as on the user-information sheet: with Optionよみ k above
            ' 1 the row's group has to be k-1.
            If 1 < Me.Optionよみ Then
                If 0 < nIndex AndAlso (Me.Optionよみ = 1 Or nIndex = Me.Optionよみ - 1) Then
                Else
                    表示対象 = False
                End If
            End If

            ' Both dates are turned into 和暦YM text, so any day within the chosen month matches.
            If Not Me.画面_受付年月combo Is Nothing Then
                If Not isNullDate(Me.Option受付年月) AndAlso Not fc.d日付関係.和暦YM(id.施設利用_受付日付, False) = fc.d日付関係.和暦YM(Me.Option受付年月, False) Then 表示対象 = False
            End If
            If Not Me.画面_申込み状態combo Is Nothing Then
                If Not Me.Option申込み状態 = "" AndAlso Not id.施設利用_申込み状態 = Me.Option申込み状態 Then 表示対象 = False
            End If

            If 表示対象 Then
                If Not Me.画面_通所系サービスCheck Is Nothing Then
                    If Me.画面_通所系サービスCheck.Checked OrElse
                        Me.画面_短期系サービスCheck.Checked OrElse
                        Me.画面_施設系サービスCheck.Checked Then
                        ' AndAlso binds more tightly than OrElse, so the row passes when at least
                        ' one of its groups has its box checked; with all three unchecked this
                        ' test is skipped.
                        If id.施設利用_通所系サービス AndAlso Me.画面_通所系サービスCheck.Checked _
                            OrElse id.施設利用_短期系サービス AndAlso Me.画面_短期系サービスCheck.Checked _
                            OrElse id.施設利用_施設系サービス AndAlso Me.画面_施設系サービスCheck.Checked Then
                            表示対象 = True
                        Else
                            表示対象 = False
                        End If
                    End If
                End If
            End If
        End If
        Return 表示対象

    End Function
    ''' <summary>
    ''' Each call builds a new list holding references to the same row objects, so a change made to
    ''' a shown row also shows in 一覧データリスト.
    ''' </summary>
    Public Overridable Sub Renew表示用リストBy条件一致()
        Me.表示データリスト = New List(Of c一覧表示_データクラス)

        For Each id As c一覧表示_データクラス In Me.一覧データリスト

            If Me.Is条件_一致(id) Then
                Me.表示データリスト.Add(id)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Turns a non-user object into a row according to its type. A row object passes through
    ''' unchanged, and an object of any other type gives an empty row with no cache data.
    ''' </summary>
    Private Function データセット_キャッシュその他(ByVal data As Object) As c一覧表示_データクラス

        If TypeOf data Is c一覧表示_データクラス Then Return CType(data, c一覧表示_データクラス)

        Dim d As New c一覧表示_データクラス
        With d
            If TypeOf data Is cCashJigyosyo Then
                Dim e As cCashJigyosyo = CType(data, cCashJigyosyo)
                .事業所キャッシュデータ = e
                .よみ = e.名称_フリガナ
                ' An office counts as valid when its 有効フラグ is not empty.
                .Chk有効 = Not e.有効フラグ = ""
            ElseIf TypeOf data Is c実績管理_小規模多機能_加算設定と表示.c一覧_実績_加減算_FK_利用者ごとの月別 Then
                Dim cas As c実績管理_小規模多機能_加算設定と表示.c一覧_実績_加減算_FK_利用者ごとの月別 = _
                TryCast(data, c実績管理_小規模多機能_加算設定と表示.c一覧_実績_加減算_FK_利用者ごとの月別)
                .内部キー_更新キー = cas.実績スケジュール.更新キー
                .内部キー_FK_利用者 = cas.FK_利用者
                .利用者キャッシュデータ = cas.cr

                .よみ = cas.cr.KanaSei & " " & cas.cr.KanaMei
                .Dis利用者名 = cas.cr.simei

                .表示用_サービス種類 = cas.実績スケジュール.対象_サービス種類
                .表示用_サービス日 = cas.実績スケジュール.サービス開始日時
                ' When Is福祉用具 is True the text is a day range built from day numbers padded to two
                ' digits, so start day 3 and end day 28 give "03日 ～ 28日". Otherwise it is the
                ' start time, followed by "-" and the end time when the end is set and differs
                ' from the start.
                If cas.実績スケジュール.Is福祉用具 Then
                    .表示用_サービス開始_終了時間 = Format(fc.d日付関係.日付D_Int(cas.実績スケジュール.サービス開始日時), "00") & "日 ～ " & Format(fc.d日付関係.日付D_Int(cas.実績スケジュール.サービス終了日時), "00") & "日"
                Else
                    .表示用_サービス開始_終了時間 = fc.d日付関係.時間HM(cas.実績スケジュール.サービス開始日時, False)
                    If Not isNullDate(cas.実績スケジュール.サービス終了日時) AndAlso Not cas.実績スケジュール.サービス終了日時 = cas.実績スケジュール.サービス開始日時 Then
                        .表示用_サービス開始_終了時間 &= "-" & fc.d日付関係.時間HM(cas.実績スケジュール.サービス終了日時, False)
                    End If
                End If
                .表示用_サービス名称 = cas.実績スケジュール.サービスコード名称

                .表示用_利用回数 = cas.利用回数

            ElseIf TypeOf data Is c実績管理_サービス提供_加算設定と表示.c一覧_実績_加減算_日付別 Then

                Dim cas As c実績管理_サービス提供_加算設定と表示.c一覧_実績_加減算_日付別 = _
                TryCast(data, c実績管理_サービス提供_加算設定と表示.c一覧_実績_加減算_日付別)
                .内部キー_更新キー = cas.実績スケジュール.更新キー
                .内部キー_FK_利用者 = cas.FK_利用者
                .利用者キャッシュデータ = cas.cr

                .よみ = cas.cr.KanaSei & " " & cas.cr.KanaMei
                .Dis利用者名 = cas.cr.simei

                .表示用_サービス種類 = cas.実績スケジュール.対象_サービス種類
                .表示用_サービス日 = cas.実績スケジュール.サービス開始日時
                ' Same time-text rule as in the previous branch.
                If cas.実績スケジュール.Is福祉用具 Then
                    .表示用_サービス開始_終了時間 = Format(fc.d日付関係.日付D_Int(cas.実績スケジュール.サービス開始日時), "00") & "日 ～ " & Format(fc.d日付関係.日付D_Int(cas.実績スケジュール.サービス終了日時), "00") & "日"
                Else
                    .表示用_サービス開始_終了時間 = fc.d日付関係.時間HM(cas.実績スケジュール.サービス開始日時, False)
                    If Not isNullDate(cas.実績スケジュール.サービス終了日時) AndAlso Not cas.実績スケジュール.サービス終了日時 = cas.実績スケジュール.サービス開始日時 Then
                        .表示用_サービス開始_終了時間 &= "-" & fc.d日付関係.時間HM(cas.実績スケジュール.サービス終了日時, False)
                    End If
                End If

                .表示用_サービス名称 = cas.実績スケジュール.サービスコード名称

            ElseIf TypeOf data Is c実績管理_サービス提供_加算設定と表示.c一覧_実績_加減算_月別表示_日付毎用 Then
                Dim day As c実績管理_サービス提供_加算設定と表示.c一覧_実績_加減算_月別表示_日付毎用 = _
                 TryCast(data, c実績管理_サービス提供_加算設定と表示.c一覧_実績_加減算_月別表示_日付毎用)
                .表示用_サービス日 = day.サービス年月日
                .表示用_利用者件数 = day.利用者リスト.Count
                day.Calc日付単位の合計(.表示用_付帯サービス_行ごとの合計件数)

                ' An empty list makes Count - 1 equal to -1, and ReDim then gives zero-length
                ' arrays; code and count arrays stay index-aligned with the list.
                ReDim .付帯_サービス_保険外コード(day.加減算リスト.Count - 1)
                ReDim .付帯_サービス_保険外件数(day.加減算リスト.Count - 1)
                For i As Integer = 0 To day.加減算リスト.Count - 1
                    .付帯_サービス_保険外コード(i) = day.加減算リスト(i)
                    .付帯_サービス_保険外件数(i) = day.加減算件数(i)
                Next
                ' Summary rows get the shared empty user, so Reload画面上のリスト draws them through
                ' Display1行分 and データセット_現在情報更新 treats them as user rows.
                .利用者キャッシュデータ = mCashManager.EmptyCashRiyosya

            ElseIf TypeOf data Is c実績管理_サービス提供_加算設定と表示.c一覧_実績_加減算_月別表示_利用者毎用 Then
                Dim usr As c実績管理_サービス提供_加算設定と表示.c一覧_実績_加減算_月別表示_利用者毎用 = TryCast(data, c実績管理_サービス提供_加算設定と表示.c一覧_実績_加減算_月別表示_利用者毎用)

                .内部キー_更新キー = usr.更新キー
                .内部キー_FK_利用者 = usr.FK_利用者
                .利用者キャッシュデータ = usr.cr

                .表示用_サービス日 = usr.サービス年月_1日
                If usr.cr.Sei = "鈴木" Then
                    usr = usr
                End If

                ' The insurance number shown here comes from the source object, not from the card
                ' lookup.
                .表示用_付帯サービス限定_被保険者番号 = usr.被保番号
                .表示用_利用回数 = usr.利用回数
                usr.Calc利用者単位の合計(.表示用_付帯サービス_行ごとの合計件数)

                ReDim .付帯_サービス_保険外コード(usr.加減算リスト.Count - 1)
                ReDim .付帯_サービス_保険外件数(usr.加減算リスト.Count - 1)
                For i As Integer = 0 To usr.加減算リスト.Count - 1
                    .付帯_サービス_保険外コード(i) = usr.加減算リスト(i)
                    .付帯_サービス_保険外件数(i) = usr.加減算件数(i)
                Next
            ElseIf TypeOf data Is c付帯サービス設定と表示.c一覧_日常業務_日付別 Then

                Dim cas As c付帯サービス設定と表示.c一覧_日常業務_日付別 = _
                TryCast(data, c付帯サービス設定と表示.c一覧_日常業務_日付別)
                .内部キー_更新キー = cas.更新キー
                .内部キー_FK_利用者 = cas.FK_利用者
                .利用者キャッシュデータ = cas.cr

                .よみ = cas.cr.KanaSei & " " & cas.cr.KanaMei
                .Dis利用者名 = cas.cr.simei

                .表示用_サービス日 = cas.サービス日
                ' Same time-text rule as the schedule rows above.
                If cas.Is福祉用具 Then
                    .表示用_サービス開始_終了時間 = Format(fc.d日付関係.日付D_Int(cas.開始時間), "00") & "日 ～ " & Format(fc.d日付関係.日付D_Int(cas.終了時間), "00") & "日"
                Else
                    .表示用_サービス開始_終了時間 = fc.d日付関係.時間HM(cas.開始時間, False)
                    'わかりづらい仕様　時間　時間-時間
                    If Not isNullDate(cas.終了時間) AndAlso Not cas.終了時間 = cas.開始時間 Then
                        .表示用_サービス開始_終了時間 &= "-" & fc.d日付関係.時間HM(cas.終了時間, False)
                    End If
                End If
                .表示用_サービス名称 = cas.サービス名称
                .表示用_サービス種類数 = cas.サービス種類数

            ElseIf TypeOf data Is c付帯サービス設定と表示.c一覧_日常業務_月別表示_日付毎用 Then
                Dim day As c付帯サービス設定と表示.c一覧_日常業務_月別表示_日付毎用 = TryCast(data, c付帯サービス設定と表示.c一覧_日常業務_月別表示_日付毎用)
                .表示用_サービス日 = day.サービス年月日
                .表示用_利用者件数 = day.利用者リスト.Count
                ' This variant passes both the count total field and the amount total field.
                day.Calc日付単位の合計(.表示用_付帯サービス_行ごとの合計件数, .表示用_付帯サービス_行ごとの合計金額)

                ReDim .付帯_サービス_保険外コード(day.付帯サービスリスト.Count - 1)
                ReDim .付帯_サービス_保険外件数(day.付帯サービスリスト.Count - 1)
                For i As Integer = 0 To day.付帯サービスリスト.Count - 1
                    .付帯_サービス_保険外コード(i) = day.付帯サービスリスト(i)
                    .付帯_サービス_保険外件数(i) = day.付帯サービス件数(i)
                Next
                .利用者キャッシュデータ = mCashManager.EmptyCashRiyosya

            ElseIf TypeOf data Is c付帯サービス設定と表示.c一覧_日常業務_月別表示_利用者毎用 Then
                Dim usr As c付帯サービス設定と表示.c一覧_日常業務_月別表示_利用者毎用 = TryCast(data, c付帯サービス設定と表示.c一覧_日常業務_月別表示_利用者毎用)

                .内部キー_更新キー = usr.更新キー
                .内部キー_FK_利用者 = usr.FK_利用者
                .利用者キャッシュデータ = usr.cr

                .表示用_サービス日 = usr.サービス年月_1日
                If usr.cr.Sei = "鈴木" Then
                    usr = usr
                End If

                .表示用_付帯サービス限定_被保険者番号 = usr.被保番号
                .表示用_利用回数 = usr.利用回数
                usr.Calc利用者単位の合計(.表示用_付帯サービス_行ごとの合計件数, .表示用_付帯サービス_行ごとの合計金額)

                ReDim .付帯_サービス_保険外コード(usr.付帯サービスリスト.Count - 1)
                ReDim .付帯_サービス_保険外件数(usr.付帯サービスリスト.Count - 1)
                For i As Integer = 0 To usr.付帯サービスリスト.Count - 1
                    .付帯_サービス_保険外コード(i) = usr.付帯サービスリスト(i)
                    .付帯_サービス_保険外件数(i) = usr.付帯サービス件数(i)
                Next

            ElseIf TypeOf data Is c担当職員管理.c一覧_日常業務_担当者管理 Then
                Dim cas As c担当職員管理.c一覧_日常業務_担当者管理 = TryCast(data, c担当職員管理.c一覧_日常業務_担当者管理)
                .内部キー_更新キー = cas.更新キー
                .内部キー_FK_利用者 = cas.FK_利用者
                .利用者キャッシュデータ = cas.cr


                .よみ = cas.cr.KanaSei & " " & cas.cr.KanaMei
                .Dis利用者名 = cas.cr.simei

                .表示用_サービス日 = cas.サービス日
                ' Same time-text rule as the schedule rows above.
                If cas.Is福祉用具 Then
                    .表示用_サービス開始_終了時間 = Format(fc.d日付関係.日付D_Int(cas.開始時間), "00") & "日 ～ " & Format(fc.d日付関係.日付D_Int(cas.終了時間), "00") & "日"
                Else
                    .表示用_サービス開始_終了時間 = fc.d日付関係.時間HM(cas.開始時間, False)
                    'わかりづらい仕様　時間　時間-時間
                    If Not isNullDate(cas.終了時間) AndAlso Not cas.終了時間 = cas.開始時間 Then
                        .表示用_サービス開始_終了時間 &= "-" & fc.d日付関係.時間HM(cas.終了時間, False)
                    End If
                End If

                .表示用_サービス名称 = cas.サービス名称
            End If
        End With
        Return d
    End Function
    ''' <summary>
    ''' Its implicit values 0, 1 and 2 line up with the codes kept in Option居宅予防.
    ''' </summary>
    Public Enum Type一覧絞込み_居宅予防絞込み
        両方
        居宅のみ
        予防のみ
    End Enum

End Class
