' Drives the pharmacist home-care plan's basic-information form. It binds the form's controls to a
' data object for the table named by DB_TBL_NAME, fills the combo boxes from cached master data,
' and prefills fields from the selected user's cached record and insurance card. The constructor
' must run first, because it records the ignored controls, wires the button handlers and hands the
' form to Run before any data is loaded. A new record comes from Click_新規ボタン, which either starts
' blank and prefills through 新規作成時の処理, or copies the previous month's entry from mViewList.
' Init新規と削除ボタン then toggles the new and delete buttons by whether mData has an update key.
Imports TelmeVik.mBrivariaModule
Public Class c居宅療養管理指導計画書_基本情報
    Inherits Abstract画面_居宅療養管理指導計画書_薬剤師

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    ''' <summary>
    ''' The WithEvents field initializer has already bound クライアントForm to the default form instance
    ''' before this body runs, so its controls can be referenced here.
    ''' </summary>
    Public Sub New()
        'クリック操作を行うコントロールは無視するコントロールに追加
        For i As Integer = 0 To 1 Step +1
            ' The array grows by one slot per pass and ends with two controls, which stay
            ' clickable when 初期状態_コントロール全有効化 disables the rest.
            ReDim Preserve Me.m無視するコントロール(i)
            Select Case i
                Case 0 : Me.m無視するコントロール(i) = Me.クライアントForm.My居宅療養管理指導_計画書PageButton1
                Case 1 : Me.m無視するコントロール(i) = Me.クライアントForm.btn切り替え
            End Select
        Next
        AddHandler_Sub()
        '「Send」ロード中に設定すると、Activate()イベントでデータロードが実行されてしまうため、
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' The same control list feeds both the context menu and the data object, so both work on
        ' one set of bound controls.
        Dim Ctrls As List(Of cItemData) = Me.CreateControlList
        Call SetContextMenu(DB_TBL_NAME, Ctrls, "")
        mData = New cデータ_居宅療養管理指導計画書_基本(Ctrls, DB_TBL_NAME)

        With Me.クライアントForm
            ' Calls the module-level routine rather than this class's parameterless
            ' make病院名or薬局名リスト, since the call passes the combo.
            mBrivariaModule.make病院名or薬局名リスト(.cmb主治医_病院名)
        End With

        ' Sets the shared selected target month to the current year-month from 西暦YM_Int, stored as
        ' a string.
        Abstract画面_居宅療養管理指導計画書_薬剤師.mSelected対象年月 = CStr(fc.d日付関係.西暦YM_Int(System.DateTime.Now))
    End Sub
    Public Const DB_TBL_NAME As String = "T_サービス計画_療養管理_薬剤師_計画書_基本情報"

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        With Me.クライアントForm
            AddHandler .btn複写.Click, AddressOf Me.クライアントForm_btn複写Click
            AddHandler .btn主治医.Click, AddressOf Me.クライアントForm_btn主治医Click
            AddHandler .btn歯科医.Click, AddressOf Me.クライアントForm_btn歯科医Click

            AddHandler .btn切り替え._MyClicking, AddressOf Me.クライアントForm_btn切り替えClicking
            AddHandler .btn切り替え._MyClick, AddressOf Me.クライアントForm_btn切り替えClick

        End With
    End Sub
    Private mKijunSelIndex As Integer

    ''' <summary>
    ''' Chooses the list by keywords found in the combo's Tag. The blocks are separate Ifs and each
    ''' one clears the items, so a Tag matching several keywords ends with the list of the last
    ''' matching block. A Nothing combo or one with no Tag gets only the base initialisation.
    ''' </summary>
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
        MyBase.bcInitCombo(combo)
        If combo Is Nothing OrElse combo.Tag Is Nothing Then
            Exit Sub
        End If
        Dim str As String = CStr(combo.Tag)
        Dim ComboName As String = combo.Name
        Dim buf() As String = Nothing
        With combo
            If InStr(str, "要介護度") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("要支援１", "要支援１"))
                .Items.Add(New cComboData("要支援２", "要支援２"))
                .Items.Add(New cComboData("経過介護", "経過介護"))
                .Items.Add(New cComboData("要介護１", "要介護１"))
                .Items.Add(New cComboData("要介護２", "要介護２"))
                .Items.Add(New cComboData("要介護３", "要介護３"))
                .Items.Add(New cComboData("要介護４", "要介護４"))
                .Items.Add(New cComboData("要介護５", "要介護５"))
            End If

            If InStr(str, "支援事業者") > 0 Then
                '「事業所番号」に通常モードなら表示しない（汎用モードの時は表示する）
                Dim is自社_サービス提供事業所汎用 As Boolean = False
                ' Probes service codes 11 to 98 other than 43 and 46. If the own company offers
                ' any of them, generic mode is on, and offices holding only service 46 are listed
                ' as well.
                For i As Integer = 11 To 98
                    If i <> 43 AndAlso i <> 46 Then
                        If mCashManager.Get自社情報.Is自社_サービス提供事業所(i) = True Then
                            is自社_サービス提供事業所汎用 = True
                            Exit For
                        End If
                    End If
                Next

                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                Dim jno As cCashJigyosyo
                For Each jno In mCashManager.mJigyosyoJoho_V2
                    ' Offices with an empty key or an empty validity flag are skipped.
                    If jno Is Nothing OrElse jno.PK_サービス事業者 = "" OrElse jno.有効フラグ = "" Then Continue For
                    If jno.GetTantoService(43) = True OrElse jno.GetTantoService(46) = True Then  'サービス担当者があるもののみ
                        ' In normal mode only offices handling service 43 are added. The label
                        ' always uses the service 43 individual name, and the item key is the
                        ' office number.
                        If Not is自社_サービス提供事業所汎用 AndAlso jno.GetTantoService(43) = False Then '通常モードで支援事業所でない時
                            Continue For  '追加しない
                        End If
                        .Items.Add(New cComboData(jno.事業所番号 & " " & jno.GetKobetuMeisyo(43), jno.事業所番号))
                    End If
                Next
            End If
            If InStr(str, "自社_担当者") > 0 Then
                ' No blank entry is added here, so this combo has no empty choice. Only staff
                ' flagged IsYuko are listed, keyed by staff code.
                .Items.Clear()
                Dim tnt As cデータ_ログイン
                For Each tnt In mCashManager.mSyokuinJoho
                    If tnt Is Nothing Then Continue For
                    If tnt.IsYuko = True Then
                        .Items.Add(New cComboData(tnt.Sei & " " & tnt.Mei, tnt.SyokuinCode))
                    End If
                Next
            End If
            If InStr(str, "保険者番号") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                ' Both arrays are sized for every cached insurer. c counts the valid ones and ends
                ' as the last used index, so the ReDim below trims the arrays to c + 1 entries, or
                ' to none when c stays at -1.
                Dim arr(mCashManager.mHokensyaJoho.Length - 1) As cデータ_保険者
                Dim sarr(UBound(arr)) As String '並び替え用配列
                Dim c As Integer = -1
                For Each hokensya As cデータ_保険者 In mCashManager.mHokensyaJoho
                    If hokensya Is Nothing OrElse hokensya.IsYuko = False Then Continue For
                    c = c + 1
                    arr(c) = hokensya
                    sarr(c) = hokensya.保険者番号
                Next
                ReDim Preserve arr(c)
                ReDim Preserve sarr(c)
                ' Sorts the insurers by their number string, using the parallel key array, so the
                ' order is textual: "1000" comes before "200".
                System.Array.Sort(sarr, arr) '並べ替え
                Dim won As cデータ_保険者
                For Each won In arr
                    If won Is Nothing OrElse won.IsYuko = False Then Continue For
                    .Items.Add(New cComboData(won.保険者番号 & " " & won.保険者名, won.保険者番号))
                Next
            End If
            If InStr(str, "自社_事業所番号") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                Dim jno As cCashJigyosyo
                For Each jno In mCashManager.mJigyosyoJoho_V2
                    If jno Is Nothing OrElse jno.PK_サービス事業者 = "" Then Continue For
                    ' Lists only valid offices that handle service 31, labelled with their service
                    ' 31 name.
                    If jno.GetTantoService(31) = True AndAlso jno.有効フラグ <> "" Then  'サービス担当者があるもののみ
                        .Items.Add(New cComboData(jno.事業所番号 & " " & jno.GetKobetuMeisyo(31), jno.事業所番号))
                    End If
                Next
            End If
        End With
    End Sub

    Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)
    End Sub
    Private mData As cデータ_居宅療養管理指導計画書_基本
    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property
    ''' <summary>
    ''' A new blank record is prefilled by running the copy button's handler with no sender.
    ''' </summary>
    Public Overrides Sub 新規作成時の処理()
        クライアントForm_btn複写Click(Nothing, Nothing)
    End Sub
    Private m病院or薬局リスト() As cComboData

    ''' <summary>
    ''' Builds the service 31 office list into m病院or薬局リスト, starting from an empty array and growing
    ''' it one slot per match. It then appends every entry to the hospital combo without clearing
    ''' the combo first.
    ''' </summary>
    Private Sub make病院名or薬局名リスト()
        ReDim m病院or薬局リスト(-1)
        For Each jo As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
            If jo Is Nothing Then Continue For
            With jo
                '医療機関なのが条件
                If .GetTantoService(31) = False Then Continue For
                ReDim Preserve m病院or薬局リスト(UBound(m病院or薬局リスト) + 1)
                m病院or薬局リスト(UBound(m病院or薬局リスト)) = New cComboData(.名称, .PK_サービス事業者)
            End With
        Next
        With Me.クライアントForm
            For Each jo As cComboData In m病院or薬局リスト
                .cmb主治医_病院名.Items.Add(jo)
            Next
        End With
    End Sub

    Private Sub クライアントForm_btn複写Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The insurance card is looked up for the fixed date 2099-12-31.
        Dim Riyosya As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        Dim Hoken As cCashHokensyo = Riyosya.GetHokensyoInf(New System.DateTime(2099, 12, 31), False, "")
        With Me.クライアントForm
            Dim tnt As cComboData

            '担当者
            For Each tnt In Me.クライアントForm.cmb担当者.Items
                If Riyosya.TantosyaId = tnt.内部キー Then
                    Me.クライアントForm.cmb担当者.SelectedItem = tnt
                    Exit For
                End If
            Next

            '本人情報
            .zip本人._My郵便番号 = Riyosya.yubinNo
            .hist都道府県_本人._Myデータ取得または設定 = Riyosya.JusyoKen
            .hist市区町村_本人._Myデータ取得または設定 = Riyosya.JusyoSiku
            .txt本人_住所_その他1.Text = Riyosya.JusyoSonota1
            .txt本人_住所_その他2.Text = Riyosya.JusyoSonota2
            .tel本人._My電話番号 = Riyosya.TEL

            '主治医情報
            Dim jno As cCashJigyosyo
            ' The hospital name is set as free text, so it does not need to match a combo item.
            .cmb主治医_病院名.Text = Riyosya.Syujii_ByoinMei
            .txt医師名.Text = Riyosya.Syujii_Simei
            .zip主治医._My郵便番号 = Riyosya.Syujii_YubinNo
            .hist都道府県_主治医._Myデータ取得または設定 = Riyosya.Syujii_JusyoKen
            .hist市区町村_主治医._Myデータ取得または設定 = Riyosya.Syujii_JusyoSiku
            .txt住所１_主治医.Text = Riyosya.Syujii_JusyoSonota1
            .tel主治医._My電話番号 = Riyosya.Syujii_TEL

            .fax主治医._My電話番号 = Riyosya.Syujii_FAX

            '介護保険情報
            .txt被保険者番号.Text = Hoken.HihoNo
            Dim c As cComboData
            For Each c In Me.クライアントForm.cmb支援事業所名.Items
                ' Selects the support office whose key equals the card's designated service 43
                ' office number.
                If Hoken.SiteiJigyosyoNo43_Jno = c.内部キー Then
                    Me.クライアントForm.cmb支援事業所名.SelectedItem = c
                    Exit For
                End If
            Next

            For Each c In Me.クライアントForm.Cmb要介護度.Items
                If Hoken.Yokaigodo = c.内部キー Then
                    Me.クライアントForm.Cmb要介護度.SelectedItem = c
                    Exit For
                End If
            Next
            For Each c In Me.クライアントForm.cmb保険者.Items
                If Hoken.HokensyaNo = c.内部キー Then Me.クライアントForm.cmb保険者.SelectedItem = c : Exit For
            Next
            .Date有効FROM._My日付 = Hoken.hihoAF開始日
            .Date有効TO._My日付 = Hoken.syuryoBi(False)

            For Each c In Me.クライアントForm.cmb事業所情報.Items
                ' Selects the office item whose key equals the own service 31 office key. Below,
                ' that office's details are looked up by the same key to fill the own-company
                ' address block.
                If mCashManager.Get自社情報.自己_PK_事業所_31 = c.内部キー Then Me.クライアントForm.cmb事業所情報.SelectedItem = c : Exit For
            Next
            '自社
            jno = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get自社情報.自己_PK_事業所_31)

            .zip自社._My郵便番号 = jno.住所_郵便番号
            .hist都道府県_自社._Myデータ取得または設定 = jno.住所_都道府県
            .hist市区町村_自社._Myデータ取得または設定 = jno.住所_市区町村
            .txt自社_住所_その他1.Text = jno.住所_その他
            .txt自社_住所_その他2.Text = jno.住所_その他2
            .tel自社._My電話番号 = jno.TEL
            .fax自社._My電話番号 = jno.FAX
        End With
    End Sub

    Public Overrides Sub Click_新規ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A True result from the check aborts before anything is reset.
        If 新規ボタンClick時_判定() = True Then Exit Sub
        Is複写 = False
        mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功 '初期化
        ' Unsaved edits are saved first. The save sets mClick保存ボタン_ステータス, which decides below
        ' whether to continue.
        If IsUpdate = True Then Me.Click_保存ボタン(Nothing, Nothing)

        If mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザが処理続行 OrElse mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功 Then
            Dim is新規 As Boolean = True
            ' The dialog receives the number of existing entries. Choosing RadioButton2 switches
            ' to copying, and cancelling leaves the screen untouched.
            Dim f As New d島村_新規作成_基本Dlg(画面_DataSelectList.Items.Count)
            If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                If f.RadioButton2.Checked = True Then
                    is新規 = False
                End If
            Else
                Return
            End If

            If is新規 = True Then
                MyBase.InvokeClearData()
                MyBase.InvokeData2Screen()
                MyBase.初期状態_コントロール全有効化(True, m無視するコントロール)
                SetForm新規ボタン(False)
                SetForm保存ボタン(False)
                SetForm削除ボタン(False)
            Else
                Is複写 = True
                Dim wDate As DateTime = Nothing
                Dim sel As cComboData = CType(Me.クライアントForm.cmb計画作成日.SelectedItem, cComboData)

                ' Builds the first day of the selected month from its key and steps back one
                ' month. For key "202405" this gives 2024/05/01, then April 2024, whose year-month
                ' is compared with each stored entry's 対象年月.
                wDate = fc.d日付関係.翌月または前月(CDate(Left(sel.内部キー, 4) & "/" & Mid(sel.内部キー, 5, 2) & "/01 00:00:00"), -1)
                Dim sakuseiYMCheck As Boolean = False
                For Each wdata1 As cデータ_居宅療養管理指導計画書_基本 In mViewList
                    If fc.d日付関係.西暦YM_Int(wDate) = wdata1.対象年月 Then
                        ' The previous month's entry is copied into mData. The copy is then marked
                        ' as not having received the provision document and moved to the selected
                        ' month.
                        cデータ_基本.CopyTo(wdata1, mData)
                        sakuseiYMCheck = True
                        Exit For
                    End If
                Next
                mData.提供書到着 = False
                mData.対象年月 = sel.内部キー

                If sakuseiYMCheck = False Then
                    MsgBox("前月のデータは存在しません。")
                    Exit Sub
                End If

                MyBase.InvokeData2Screen()
                初期状態_コントロール全有効化(True, m無視するコントロール)
                SetForm新規ボタン(False)
                SetForm削除ボタン(False)
                ' Clearing the update key makes the copy count as a record with no saved row,
                ' which is the test Init新規と削除ボタン uses.
                Me.Getデータ_基本.更新キー = ""
            End If
            SetForm印刷ボタン(False)
            Me.画面_DataSelectList.Enabled = False

            mData.IsRunning複写処理 = Me.Is複写
            If Is複写 = False Then
                新規作成時の処理()
            Else
                ' A copied record is flagged as changed, so a later new-record click saves it
                ' first.
                IsUpdate = True
            End If
            Invoke新規ボタンクリック後の処理()

            '次月作成日付の作成
            Dim sel1 As cComboData = CType(Me.クライアントForm.cmb計画作成日.SelectedItem, cComboData)
            ' The target month is taken again from the selected plan date after the post-click
            ' processing.
            mData.対象年月 = sel1.内部キー

        Else
            '保存ボタンで失敗しているときは何もしない
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the user list only when the delete succeeds; otherwise returns False.
    ''' </summary>
    Public Overrides Function InvokeDeleteData() As Boolean
        If mData.DeleteData("", "") Then
            Me.利用者リスト更新()
        Else
            Return False
        End If
        Return True
    End Function
    Public Overrides Sub Click_削除ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        ' After the confirm-and-delete step, the screen restarts only if no unsaved changes
        ' remain.
        Call データ保存確認(False, "削除", False)
        If Me.IsUpdate = False Then
            クライアントForm_Myプログラム開始()
        End If

    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        MyBase.クライアントForm_Myプログラム開始()
        Me.Init新規と削除ボタン()

    End Sub

    Public Overrides Sub Init新規と削除ボタン()
        ' An empty update key means no saved record. In that case fields are disabled except the
        ' ignored controls, the date list is enabled, and only the new button is available;
        ' otherwise only delete is available.
        If Me.PropData.更新キー = "" Then
            MyBase.初期状態_コントロール全有効化(False, m無視するコントロール)
            Me.画面_My_DataSelectList.Enabled = True
            With Me.mBtn新規
                .Enabled = True
            End With
            With Me.mBtn削除
                .Enabled = False
            End With
        Else
            With Me.mBtn新規
                .Enabled = False
            End With
            With Me.mBtn削除
                .Enabled = True
            End With
        End If
    End Sub
    ''' <summary>
    ''' Refills the doctor block from the user's cached data, overwriting whatever was typed.
    ''' </summary>
    Private Sub クライアントForm_btn主治医Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Riyosya As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        With Me.クライアントForm
            .cmb主治医_病院名.Text = Riyosya.Syujii_ByoinMei
            .txt医師名.Text = Riyosya.Syujii_Simei
            .zip主治医._My郵便番号 = Riyosya.Syujii_YubinNo
            .hist都道府県_主治医._Myデータ取得または設定 = Riyosya.Syujii_JusyoKen
            .hist市区町村_主治医._Myデータ取得または設定 = Riyosya.Syujii_JusyoSiku
            .txt住所１_主治医.Text = Riyosya.Syujii_JusyoSonota1
            .tel主治医._My電話番号 = Riyosya.Syujii_TEL
            .fax主治医._My電話番号 = Riyosya.Syujii_FAX
        End With
    End Sub

    Private Sub クライアントForm_btn歯科医Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dataRi As New cデータ_利用者_基本
        ' Loads the user's personal record by key, doubling single quotes so the key stays a valid
        ' SQL string literal. The dentist details then go into the same doctor fields.
        dataRi.LoadData("M_利用者_個人", String.Format("[PK_利用者] = '{0}'", Replace(CStr(mData.FK_利用者), "'", "''")), "")
        With Me.クライアントForm
            .cmb主治医_病院名.Text = dataRi.歯科医_病院名
            .txt医師名.Text = dataRi.歯科医_氏名
            .zip主治医._My郵便番号 = dataRi.歯科医_郵便番号
            .hist都道府県_主治医._Myデータ取得または設定 = dataRi.歯科医_都道府県
            .hist市区町村_主治医._Myデータ取得または設定 = dataRi.歯科医_市区町村
            .txt住所１_主治医.Text = dataRi.歯科医_住所
            .tel主治医._My電話番号 = dataRi.歯科医_TEL
            .fax主治医._My電話番号 = dataRi.歯科医_FAX
        End With
    End Sub

    Public Overrides ReadOnly Property 画面_My_Form() As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_My_利用者パネル() As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_My_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb計画作成日
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_My_Pagebuttons() As My居宅療養管理指導_計画書PageButton
        Get
            Return Me.クライアントForm.My居宅療養管理指導_計画書PageButton1
        End Get
    End Property

    ''' <summary>
    ''' Holds the default instance of the basic-info form; クライアントForm_Nothing clears it.
    ''' </summary>
    Private WithEvents クライアントForm As TelmeVik.f居宅療養管理指導計画書_基本 = My.Forms.f居宅療養管理指導計画書_基本
    Private Sub クライアントForm_btn切り替えClicking(ByVal sender As Object, ByRef isCancel As Boolean)
        カテゴリ別共通リスト_Clicking(isCancel)
    End Sub
    Private Sub クライアントForm_btn切り替えClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Records the doctor view as the initial display, then moves to page 6 of the plan tab.
        PropIni.画面_居宅療養管理計画書_初期表示 = "医師"
        Run.DispatchPage(en.タブボタン_番号.居宅サービス計画, en.タブシート_番号.提供サービス計画書_療養指導, 6, False)
    End Sub

End Class
