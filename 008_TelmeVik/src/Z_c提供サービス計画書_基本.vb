''' <summary>
''' Drives the data-entry screen for a provided-service plan's basic information. The constructor
''' creates the form, attaches the button and combo handlers, and builds the `mData` record over
''' `DB_TBL_NAME`. The button handlers copy the selected user's cached insurance, address,
''' emergency-contact and doctor details into the controls. The base class's save, clear and
''' screen/data hooks are extended with an occupation history field, which is used only when `grp職業`
''' is visible, that is, on the visiting-nursing tab. For service kind 13 the delete button asks for
''' its own confirmation and never reaches the base delete. A shared method recounts each user's
''' visiting-nursing documents and their latest creation dates while holding a database lock.
''' </summary>
Public MustInherit Class Z_c提供サービス計画書_基本
    Inherits Z_c提供サービス計画書_画面_基本Class

    ''' <summary>
    ''' ｸﾗｲｱﾝﾄｴﾘｱのForm
    ''' </summary>
    ''' <remarks></remarks>
    Private WithEvents クライアントForm As f提供サービス計画書_基本
    ''' <summary>
    ''' One table name serves both the context-menu setup and the `mData` record built in the
    ''' constructor, so both refer to the same table.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_サービス計画_提供_基本情報"
    ''' <summary>
    ''' Stays Nothing until the constructor reaches the `cデータ_提供サービス計画書_基本` creation, so `PropData`
    ''' returns Nothing if it is read earlier.
    ''' </summary>
    Private mData As cデータ_提供サービス計画書_基本

    ''' <summary>
    ''' These holders for dependent documents are filled by `CopyLoadOtherData`, keyed by the
    ''' current `mData.PK_計画基準`.
    ''' </summary>
    Private mDataRj As New cデータ_提供サービス計画書_利用者状況記録1
    Private mData11 As New cデータ_提供サービス計画書_訪問介護計画書
    Private mData13K As New cデータ_提供サービス計画書_訪問看護計画書
    Private mData13S As New cデータ_提供サービス計画書_訪問看護指示書
    Private mData13J As New cデータ_提供サービス計画書_訪問看護情報提供書
    Private mData13H As New cデータ_提供サービス計画書_訪問看護報告書
    Private mData15 As New cデータ_提供サービス計画書_通所介護計画書


    ''' <summary>
    ''' The panel, list and page-button properties below all dereference this form, so they must not
    ''' be used after this call.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    ''' <summary>
    ''' クライアントエリアのFormを返す
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property 画面_提供_Form() As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property

    ''' <summary>
    ''' 利用者ナビのパネルを返す
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property 画面_提供_利用者パネル() As My利用者パネル
        Get
            ' Valid only while the form exists, between construction and `クライアントForm_Nothing`.
            Return クライアントForm.My利用者パネル1
        End Get
    End Property
    ''' <summary>
    ''' データリストのコンボボックスを返す
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property 画面_提供_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb計画作成日
        End Get
    End Property
    ''' <summary>
    ''' ページボタンのコントロールを返す
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property 画面_提供_Pagebuttons() As My提供_計画書PageButton
        Get
            Return クライアントForm.My提供_計画書PageButton1
        End Get
    End Property

    ''' <summary>
    ''' Order matters: the form must exist before the page-button property is read and before
    ''' handlers are attached. `Run` receives the form only after the handlers are in place.
    ''' </summary>
    Public Sub New()
        クライアントForm = New f提供サービス計画書_基本
        ' A one-element array whose only entry is the page-button control, read through the
        ' property, so the form created above is required.
        m無視するコントロール = New System.Windows.Forms.Control(0) {}
        m無視するコントロール(0) = 画面_提供_Pagebuttons
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' The control item list feeds the context menu and the data record, both under the same
        ' table name.
        Dim itemList As List(Of cItemData) = MyBase.CreateControlList()
        mBrivariaModule.SetContextMenu(DB_TBL_NAME, itemList, "")
        mData = New cデータ_提供サービス計画書_基本(itemList, DB_TBL_NAME)

        クライアントForm.My提供_計画書PageButton1._タブシート_番号 = Run.MinorNo

        ' On the visiting-nursing tab the date caption changes and the occupation group is shown.
        ' `grp職業.Visible` then decides whether save, clear and screen transfer touch the
        ' occupation field.
        With クライアントForm
            If en.タブシート_番号.提供サービス計画書_訪問看護 = Run.MinorNo Then
                .grp計画作成日.Text = "基本情報作成日"
                .lbl選択リスト.Text = "基本情報作成日"
                ' The label moves to x=746 here and to x=764 in the other branch, because the two
                ' captions differ.
                .lbl選択リスト.Left = 746
                .grp職業.Visible = True
            Else
                .grp職業.Visible = False
                .grp計画作成日.Text = "計画作成日"
                .lbl選択リスト.Text = "計画作成日"
                .lbl選択リスト.Left = 764
            End If
        End With
    End Sub

    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_DataListSelected(sender, e)
    End Sub

    ''' <summary>
    ''' 【このクラス専用】
    ''' 新規作成時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub 新規作成時の処理()

        '複写する
        Me.クライアントForm_btn複写Click(Nothing, Nothing)
        '緊急連絡とる
        Me.クライアントForm_btn連絡1Click(Nothing, Nothing)
        '主治医とる
        Me.クライアントForm_btn主治医Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' After data is copied for a new plan, this clears the list selection and resets the dates to
    ''' `NewDate`. It then reloads the copy data using the current `PK_計画基準`.
    ''' </summary>
    Public Overrides Sub 新規作成のデータ複写後の処理()
        With Me.クライアントForm


            'comboBox初期化
            .cmb計画作成日.SelectedIndex = -1

            '日付初期化
            .DateS計画変更日._My日付 = Me.NewDate
            With mData
                .計画基準日 = NewDate
                .pCopyRkData = New cデータ_提供サービス計画書_利用者状況記録1
                ' Loads the rows whose `FK_計画基準` equals the current key. The key is placed inside
                ' single quotes directly in the filter text.
                .pCopyRkData.LoadData("", String.Format("[FK_計画基準] = '{0}'", .PK_計画基準), "")

                ' The service code selects which plan gets copied: 11 loads the visiting-care plan
                ' and 15 the day-care plan. Code 13 and any other value load nothing here.
                Select Case .サービス区分
                    Case 11
                        .pCopyK11Data = New cデータ_提供サービス計画書_訪問介護計画書
                        .pCopyK11Data.LoadData("", String.Format("[FK_計画基準] = '{0}'", .PK_計画基準), "")
                    Case 13
                    Case 15
                        .pCopyK15DataRenew = New cデータ_提供サービス計画書_通所介護計画書
                        .pCopyK15DataRenew.LoadData("", String.Format("[FK_計画基準] = '{0}'", .PK_計画基準), "")
                End Select
            End With
        End With
    End Sub

    ''' <summary>
    ''' Always loads the status record. The tab in `Run.MinorNo` then picks the other documents: one
    ''' for visiting care, four for visiting nursing, one for day care, and none for any other tab.
    ''' </summary>
    Private Sub CopyLoadOtherData()
        mDataRj.LoadData("", String.Format("[FK_計画基準] = '{0}'", mData.PK_計画基準), "")

        Select Case Run.MinorNo
            Case en.タブシート_番号.提供サービス計画書_訪問介護
                mData11.LoadData("", String.Format("[FK_計画基準] = '{0}'", mData.PK_計画基準), "")
            Case en.タブシート_番号.提供サービス計画書_訪問看護
                mData13K.LoadData("", String.Format("[FK_計画基準] = '{0}'", mData.PK_計画基準), "")
                mData13H.LoadData("", String.Format("[FK_計画基準] = '{0}'", mData.PK_計画基準), "")
                mData13S.LoadData("", String.Format("[FK_計画基準] = '{0}'", mData.PK_計画基準), "")
                mData13J.LoadData("", String.Format("[FK_計画基準] = '{0}'", mData.PK_計画基準), "")
            Case en.タブシート_番号.提供サービス計画書_通所介護
                mData15.LoadData("", String.Format("[FK_計画基準] = '{0}'", mData.PK_計画基準), "")
        End Select
    End Sub

#Region "クライアントエリア"

    ''' <summary>
    ''' Also called with Nothing arguments from `新規作成時の処理`, so it must not depend on `sender` or
    ''' `e`. All values come from the cache for the currently selected user.
    ''' </summary>
    Private Sub クライアントForm_btn複写Click(ByVal sender As Object, ByVal e As System.EventArgs)
        '複写する
        Dim cR As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        Dim cH As cCashHokensyo = cR.GetHokensyoInf(Nothing, False)

        Dim g As cComboData
        Dim gY As cComboData
        Dim gC As cComboData
        Dim service区分 As Integer
        With Me.クライアントForm
            '被保険者番号
            .txt被保険者番号.Text = cH.HihoNo

            '郵便番号
            .zip本人._My郵便番号 = cR.yubinNo
            .zip本人._p入力_都道府県.Text = cR.JusyoKen
            .zip本人._p入力_市区町村.Text = cR.JusyoSiku
            .zip本人._p入力_住所.Text = Left(cR.JusyoSonota1, .txt住所１_本人連絡先.MaxLength)
            .MyTel1._My電話番号 = cR.TEL

            '緊急連絡先
            .cmb緊急_氏名.ComboBox1.Text = cR.Renraku1_Simei
            .cmb緊急_続柄.ComboBox1.Text = cR.Renraku1_Kankei
            .zip緊急._My郵便番号 = cR.Renraku1_YubinNo
            .hist都道府県_緊急.ComboBox1.Text = cR.Renraku1_JusyoKen
            .hist市区町村_緊急.ComboBox1.Text = cR.Renraku1_JusyoSiku
            ' Joins the two address parts and keeps at most `MaxLength` characters. For example,
            ' with `MaxLength` 40, a 25-character part plus a 20-character part keeps the first 40
            ' characters.
            .txt緊急住所.Text = Left(cR.Renraku1_JusyoSonota1 & cR.Renraku1_JusyoSonota2, .txt緊急住所.MaxLength)
            .tel緊急._My電話番号 = cR.Renraku1_TEL


            '▼ 支援事業所
            '●選択処理
            For Each g In .cmb支援事業所名.Items
                '比較対象が取得できているなら
                If cH.SiteiJigyosyoNo43_Jno = g.内部キー Then
                    ' Only the first item whose key equals the office number gets selected. With
                    ' no match, the previous selection stays.
                    .cmb支援事業所名.SelectedItem = g
                    Exit For
                End If
            Next

            '担当ケアマネ
            If cH.IsTajigyosyo Then
                ' When the flag is set, the stored name is used as is; otherwise the name is
                ' looked up from the staff cache by `TantosyaId`.
                .cmb担当ケアマネ.ComboBox1.Text = cH.SiteiJigyosyoNo43_Tanto
            Else
                .cmb担当ケアマネ.ComboBox1.Text = mCashManager.Get職員情報(cR.TantosyaId).氏名
            End If

            '電話番号
            service区分 = 43
            If cH.IsYobo Then service区分 = 46
            ' Uses code 43, or 46 when `IsYobo` is true. This overwrites any phone number the
            ' selection handler wrote when the office was selected above.
            .tel支援事業所._My電話番号 = mBrivariaModule.Get事業所情報From番号(cH.SiteiJigyosyoNo43_Jno, service区分).TEL
            '▲ 支援事業所

            '▼要介護度
            '●選択処理
            For Each g In .Cmb要介護度.Items
                '比較対象が取得できているなら
                If cH.Yokaigodo = g.内部キー Then
                    ' The care-level item is matched by internal key; the first match wins and a
                    ' miss leaves the selection unchanged.
                    .Cmb要介護度.SelectedItem = g
                    Exit For
                End If
            Next
            '▲要介護度

            '▼保険者
            '●選択処理
            For Each gY In .cmb保険者.Items
                '比較対象が取得できているなら
                If cH.HokensyaNo = gY.内部キー Then
                    ' The insurer is matched on its number against the item keys built in
                    ' `bcInitCombo`.
                    .cmb保険者.SelectedItem = gY
                    Exit For
                End If
            Next
            '▲保険者

            '有効期間
            .Date有効FROM._My日付 = cH.HokenKikanFrom
            ' The end date comes from `終了日Min`, not from a `To` field paired with
            ' `HokenKikanFrom`.
            .Date有効TO._My日付 = cH.終了日Min
            .DateS計画変更日._My日付 = Me.NewDate

            ' The prompt appears even during new creation. The family diagram is loaded only when
            ' the user answers Yes.
            If Windows.Forms.MessageBox.Show("「基本情報」から家族図を取得しますか？", "FirstCare", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                '家族図
                Dim ﾀﾞﾐｰData As String = Get家族構成図From基本情報(mFirstCare_共通情報.Selected利用者Key)
                .My家族図_画面用1.Data2Screen(ﾀﾞﾐｰData, False)
            End If

        End With

    End Sub
    ''' <summary>
    ''' Writes the same emergency-contact controls as the copy button, using contact 1's fields.
    ''' </summary>
    Private Sub クライアントForm_btn連絡1Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim cR As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)

        Me.クライアントForm.cmb緊急_氏名.ComboBox1.Text = cR.Renraku1_Simei
        Me.クライアントForm.cmb緊急_続柄.ComboBox1.Text = cR.Renraku1_Kankei
        Me.クライアントForm.zip緊急._My郵便番号 = cR.Renraku1_YubinNo
        Me.クライアントForm.hist都道府県_緊急.ComboBox1.Text = cR.Renraku1_JusyoKen
        Me.クライアントForm.hist市区町村_緊急.ComboBox1.Text = cR.Renraku1_JusyoSiku
        Me.クライアントForm.txt緊急住所.Text = Left(cR.Renraku1_JusyoSonota1 & cR.Renraku1_JusyoSonota2, Me.クライアントForm.txt緊急住所.MaxLength)
        Me.クライアントForm.tel緊急._My電話番号 = cR.Renraku1_TEL

    End Sub

    ''' <summary>
    ''' Fills the same controls from contact 2, so whichever contact button was pressed last
    ''' determines what is shown.
    ''' </summary>
    Private Sub クライアントForm_btn連絡2Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim cR As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)


        Me.クライアントForm.cmb緊急_氏名.ComboBox1.Text = cR.Renraku2_Simei
        Me.クライアントForm.cmb緊急_続柄.ComboBox1.Text = cR.Renraku2_Kankei
        Me.クライアントForm.zip緊急._My郵便番号 = cR.Renraku2_YubinNo
        Me.クライアントForm.hist都道府県_緊急.ComboBox1.Text = cR.Renraku2_JusyoKen
        Me.クライアントForm.hist市区町村_緊急.ComboBox1.Text = cR.Renraku2_JusyoSiku
        Me.クライアントForm.txt緊急住所.Text = Left(cR.Renraku2_JusyoSonota1 & cR.Renraku2_JusyoSonota2, Me.クライアントForm.txt緊急住所.MaxLength)
        Me.クライアントForm.tel緊急._My電話番号 = cR.Renraku2_TEL

    End Sub

    ''' <summary>
    ''' The address is joined from two parts without truncation, unlike the emergency address.
    ''' </summary>
    Private Sub クライアントForm_btn主治医Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '主治医情報ｏｆ　かかりつけ関し
        Dim cR As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        With Me.クライアントForm
            .MyHistoryCombo1.ComboBox1.Text = cR.Syujii_ByoinMei
            .hist主治医師名.ComboBox1.Text = cR.Syujii_Simei
            .TextBox11.Text = cR.Syujii_ByoinKaMei
            .tel主治医._My電話番号 = cR.Syujii_TEL
            .fax主治医._My電話番号 = cR.Syujii_FAX
            .zip主治医._My郵便番号 = cR.Syujii_YubinNo
            .hist都道府県_主治医._Myデータ取得または設定 = cR.Syujii_JusyoKen
            .hist市区町村_主治医._Myデータ取得または設定 = cR.Syujii_JusyoSiku
            .txt住所１_主治医.Text = cR.Syujii_JusyoSonota1 & cR.Syujii_JusyoSonota2
        End With
    End Sub
    ''' <summary>
    ''' Writes the dentist's details into the same doctor controls, using only the first address
    ''' part.
    ''' </summary>
    Private Sub クライアントForm_btn主治医２Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '主治医情報ｏｆ　かかりつけ関し
        Dim cR As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        With Me.クライアントForm
            .MyHistoryCombo1.ComboBox1.Text = cR.歯科医_病院名
            .hist主治医師名.ComboBox1.Text = cR.歯科医_氏名
            .TextBox11.Text = cR.歯科医_病院科名
            .tel主治医._My電話番号 = cR.歯科医_TEL
            .fax主治医._My電話番号 = cR.歯科医_FAX
            .zip主治医._My郵便番号 = cR.歯科医_郵便番号
            .hist都道府県_主治医._Myデータ取得または設定 = cR.歯科医_住所_都道府県
            .hist市区町村_主治医._Myデータ取得または設定 = cR.歯科医_住所_市区町村
            .txt住所１_主治医.Text = cR.歯科医_住所_その他1
        End With

    End Sub
    ''' <summary>
    ''' The third medical contact also reuses the doctor controls and joins both of its address
    ''' parts.
    ''' </summary>
    Private Sub クライアントForm_btn主治医３Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '主治医情報ｏｆ　かかりつけ関し
        Dim cR As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        With Me.クライアントForm
            .MyHistoryCombo1.ComboBox1.Text = cR.医療情報3_病院名
            .hist主治医師名.ComboBox1.Text = cR.医療情報3_氏名
            .TextBox11.Text = cR.医療情報3_病院科名
            .tel主治医._My電話番号 = cR.医療情報3_TEL
            .fax主治医._My電話番号 = cR.医療情報3_FAX
            .zip主治医._My郵便番号 = cR.医療情報3_郵便番号
            .hist都道府県_主治医._Myデータ取得または設定 = cR.医療情報3_住所_都道府県
            .hist市区町村_主治医._Myデータ取得または設定 = cR.医療情報3_住所_市区町村
            .txt住所１_主治医.Text = cR.医療情報3_住所_その他1 & cR.医療情報3_住所_その他2
        End With

    End Sub
    Private Sub クライアントForm_cmb支援事業所名_SelectedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' An empty selection, such as the blank first item being cleared, leaves the phone number
        ' as it is.
        If Me.クライアントForm.cmb支援事業所名.SelectedItem Is Nothing Then Exit Sub

        Dim cBox As cComboData = Me.クライアントForm.cmb支援事業所名.SelectedItem
        ' Code 43 is tried first. An empty `PK_サービス事業者` triggers a second lookup with 46.
        Dim cJ As cCashJigyosyo = cShima共通メソッド.Get事業所情報From番号(43, cBox.内部キー)

        If cJ.PK_サービス事業者 = "" Then
            cJ = cShima共通メソッド.Get事業所情報From番号(46, cBox.内部キー)
        End If

        ' Sets `Text` directly, whereas the copy handler sets `_My電話番号`.
        Me.クライアントForm.tel支援事業所.Text = cJ.TEL

    End Sub


#End Region

    ''' <summary>
    ''' Returns Nothing until the constructor has created `mData`.
    ''' </summary>
    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property


    ''' <summary>
    ''' The base handlers are attached first. Because `AddHandler` adds a delegate on each call,
    ''' calling this twice would run each handler twice.
    ''' </summary>
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()

        AddHandler クライアントForm.btn複写.Click, AddressOf Me.クライアントForm_btn複写Click
        AddHandler クライアントForm.btn緊急連絡先1.Click, AddressOf Me.クライアントForm_btn連絡1Click
        AddHandler クライアントForm.btn緊急連絡先2.Click, AddressOf Me.クライアントForm_btn連絡2Click
        AddHandler クライアントForm.btn主治医.Click, AddressOf Me.クライアントForm_btn主治医Click
        AddHandler クライアントForm.btn主治医２.Click, AddressOf Me.クライアントForm_btn主治医２Click
        AddHandler クライアントForm.btn主治医３.Click, AddressOf Me.クライアントForm_btn主治医３Click
        AddHandler クライアントForm.cmb支援事業所名.SelectedValueChanged, AddressOf Me.クライアントForm_cmb支援事業所名_SelectedChanged
        ' Changes to the occupation history mark the screen as modified through the shared
        ' value-changed handler.
        AddHandler クライアントForm.hist職業._MyTextChanged, AddressOf Me.Event_値変更

    End Sub

    ''' <summary>
    ''' After the base setup, the combo is rebuilt according to a substring of its `Tag`. Combos
    ''' with no `Tag`, or with a `Tag` that matches none of the three keys, keep what the base gave
    ''' them.
    ''' </summary>
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
        MyBase.bcInitCombo(combo)

        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub

        Dim cTag As String = combo.Tag
        Dim name As String = combo.Name

        Dim dataAry As String() = Nothing

        With combo
            If InStr(cTag, "要介護度") > 0 Then
                .Items.Clear()

                ' Every list begins with a blank item, so that "no value" can be selected.
                .Items.Add(New cComboData("", ""))

                ' The second care-level choice depends on the tab: "自立" on visiting nursing, "非該当"
                ' elsewhere.
                If Run.MinorNo = en.タブシート_番号.提供サービス計画書_訪問看護 Then
                    .Items.Add(New cComboData("自立", "自立"))
                Else
                    .Items.Add(New cComboData("非該当", "非該当"))
                End If

                .Items.Add(New cComboData("要支援１", "要支援１"))
                .Items.Add(New cComboData("要支援２", "要支援２"))
                .Items.Add(New cComboData("要介護１", "要介護１"))
                .Items.Add(New cComboData("要介護２", "要介護２"))
                .Items.Add(New cComboData("要介護３", "要介護３"))
                .Items.Add(New cComboData("要介護４", "要介護４"))
                .Items.Add(New cComboData("要介護５", "要介護５"))

            ElseIf InStr(cTag, "支援事業所_番号") > 0 Then
                Dim cData As cCashJigyosyo
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                ' An office is listed only if it is non-null, has a key, provides 43 or 46, and
                ' has a non-empty `有効フラグ`.
                For Each cData In mCashManager.mJigyosyoJoho_V2
                    If cData IsNot Nothing AndAlso cData.PK_サービス事業者 <> "" AndAlso (cData.GetTantoService(43) Or cData.GetTantoService(46)) AndAlso cData.有効フラグ <> "" Then
                        ' The name registered under 46 is used only when the office provides 46
                        ' but not 43; otherwise the 43 name is used. The item key is always
                        ' `事業所番号`.
                        If cData.GetTantoService(43) = False And cData.GetTantoService(46) Then
                            .Items.Add(New cComboData(cData.GetKobetuMeisyo(46), cData.事業所番号))
                        Else
                            .Items.Add(New cComboData(cData.GetKobetuMeisyo(43), cData.事業所番号))
                        End If
                    End If
                Next

            ElseIf InStr(cTag, "保険者番号") > 0 Then
                Dim cData As cデータ_保険者
                Dim cDatas() As cデータ_保険者
                Dim mShimes() As String
                Dim mIndex As Integer
                Dim cSorted As cデータ_保険者
                .Items.Clear()
                .Items.Add(New cComboData("", ""))

                ' Both arrays are sized to the whole cache, and `mIndex` marks the last slot
                ' filled with a valid insurer.
                ReDim cDatas(mCashManager.mHokensyaJoho.Length - 1)
                ReDim mShimes(UBound(cDatas))
                mIndex = -1
                For Each cData In mCashManager.mHokensyaJoho
                    If cData IsNot Nothing Then
                        If cData.IsYuko Then
                            mIndex += 1
                            cDatas(mIndex) = cData
                            mShimes(mIndex) = cData.保険者番号
                        End If
                    End If
                Next
                ' Trims both arrays to the filled count. With no valid insurer, `mIndex` stays -1
                ' and both arrays become empty.
                ReDim Preserve cDatas(mIndex)
                ReDim Preserve mShimes(mIndex)
                ' Sorts `cDatas` by insurer number as strings, so "13" comes before "2".
                Array.Sort(mShimes, cDatas)

                For Each cSorted In cDatas
                    If cSorted IsNot Nothing Then
                        If cSorted.IsYuko Then
                            .Items.Add(New cComboData(cSorted.保険者番号 & " " & cSorted.保険者名, cSorted.保険者番号))
                        End If
                    End If
                Next
            End If
        End With


    End Sub


    Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)
    End Sub


    ''' <summary>
    ''' Fills only the base date, the user key and name, and the service kind for a new record.
    ''' </summary>
    Public Overrides Sub Invoke新規作成時DataSet(ByVal NewDate As Date, ByVal NewK1Data As cデータ_計画書_計画書1, ByVal NewService As String, ByVal Newひな型 As cデータ_日常業務_日誌_基本)


        '基準日
        Me.mData.計画基準日 = NewDate
        '利用者情報
        Me.mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        ' The name comes from the user cache, using the same key that was stored just above.
        Me.mData.利用者_氏名 = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key).simei
        '提供区分
        Me.mData.サービス区分 = Me.mサービス種別

    End Sub

    ''' <summary>
    ''' The group table is updated only after the base save succeeds. A failed base save returns
    ''' False before the occupation history is touched.
    ''' </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        If MyBase.InvokeSaveData(isNew) Then
            '一覧TBLの更新
            Me.mData.SaveData_グループTBL更新()
        Else
            Return False
        End If

        ' The occupation history is saved whenever the group is visible, after the base save has
        ' succeeded.
        If クライアントForm.grp職業.Visible Then
            クライアントForm.hist職業._Myデータ保存("")
        End If

        Return True

    End Function


    ''' <summary>
    ''' クライアントエリアの入力項目をクリア
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function InvokeClearData() As Boolean
        ' A failed base clear returns False immediately, leaving the occupation field as it was.
        If MyBase.InvokeClearData = False Then Return False

        If クライアントForm.grp職業.Visible Then
            クライアントForm.hist職業._Myデータ取得または設定 = ""
        End If

        Return True
    End Function


    ''' <summary>
    ''' The base fills the screen first, then the occupation is shown when its group is visible.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()

        If クライアントForm.grp職業.Visible Then
            クライアントForm.hist職業._Myデータ取得または設定 = Me.mData.職業
        End If
    End Sub



    ''' <summary>
    ''' After the base transfer, the insurer name is looked up by the selected number. When no
    ''' cached insurer matches, `保険者名` keeps its old value.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        If MyBase.InvokeScreen2Data = False Then Return False

        With Me.クライアントForm
            '保険者
            If TypeOf .cmb保険者.SelectedItem Is cComboData Then
                Dim HokensyaNo As String = CType(.cmb保険者.SelectedItem, cComboData).内部キー
                Dim cHo As cデータ_保険者
                For Each cHo In mCashManager.mHokensyaJoho
                    If HokensyaNo = cHo.保険者番号 Then
                        Me.mData.保険者名 = cHo.保険者名
                        Exit For
                    End If
                Next
            End If

            ' The occupation is read back only when its group is visible, matching the save and
            ' clear methods.
            If .grp職業.Visible Then
                Me.mData.職業 = .hist職業._Myデータ取得または設定
            End If
        End With
        Return True
    End Function
    ''' <summary>
    ''' Only service kind 13 gets this confirmation, which lists the dependent records. Every other
    ''' kind goes to the base delete.
    ''' </summary>
    Public Overrides Sub Click_削除ボタン(ByVal sender As Object, ByVal e As System.EventArgs)

        If 13 = mサービス種別 Then

            Dim ret As MsgBoxResult = MsgBox("削除しますか？" & vbCrLf & "削除すると、指定の基本情報に対して作成した以下の記録が全て同時に削除されます。" & vbCrLf & vbCrLf & _
                   "・利用者状況記録" & vbCrLf & _
                   "・訪問看護指示書" & vbCrLf & _
                   "・訪問看護計画書" & vbCrLf & _
                   "・訪問看護記録書Ⅰ" & vbCrLf & _
                   "・訪問看護記録書Ⅱ" & vbCrLf & _
                   "・訪問看護報告書" & vbCrLf & _
                   "・訪問看護情報提供書" & vbCrLf & vbCrLf & _
                   "削除後は元の状態に戻すことはできません。よろしいですか？", MsgBoxStyle.YesNo)

            If ret = MsgBoxResult.No Then
                Exit Sub
            ElseIf ret = MsgBoxResult.Yes Then
                '削除前チェック
                Dim tantoKey As String = ""
                Dim updateTime As Date
                ' Stops when another user has already updated the record, showing that user's PC
                ' and update time in Japanese era format.
                If Is他のユーザにすでに更新されているかのチェック(tantoKey, updateTime) Then
                    PropMsg.Show("1812", MsgBoxStyle.OkOnly, String.Format("更新したPC[ {0} ], 更新時間：{1}", tantoKey, fc.d日付関係.和暦YMDHM(updateTime)))
                    Exit Sub
                End If

                ' The screen is cleared only if the delete reports success.
                If InvokeDeleteData() Then InvokeClearData()
            End If

            '新規作成に戻る
            If IsUpdate = False Then
                ' Runs after a Yes answer whether or not the delete succeeded, resetting to index
                ' 0 and restarting the screen.
                mSelIndex = 0
                Me.クライアントForm_Myプログラム開始()
            End If

            ' Prevents the base delete from running a second time for kind 13.
            Exit Sub
        End If

        MyBase.Click_削除ボタン(sender, e)
    End Sub


#Region "利用者更新"

    ''' <summary>
    ''' An empty key means the currently selected user. All reads and updates below share one
    ''' `LOCK_RIYOSYA` lock.
    ''' </summary>
    Public Shared Sub s_Update利用者リスト_訪問看護(Optional ByVal i利用者Key As String = "")

        Dim UsrKey As String = mFirstCare_共通情報.Selected利用者Key
        If "" <> i利用者Key Then
            UsrKey = i利用者Key
        End If

        ' Each `SelectAll` and update below is passed this lock object, and the lock is released
        ' at the end of the method.
        Dim myLock As cAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

        Dim cWhere As String = String.Format("[FK_利用者] = '{0}'", UsrKey)


        Dim str作成日Key As New cSqlString
        Dim dt最終 As Date


        ' Each row adds its key to the list, so the stored count equals `List.Length`. `dt最終`
        ' starts at the default date, so any row's date replaces it; with no rows it stays at the
        ' default.
        For Each cA As cAdo In New SelectAll("T_サービス計画_提供_訪問看護指示書", cWhere, "", myLock)
            '件数
            str作成日Key.Add(cA.GetString("PK_指示書基準"), "'", ",", "")
            '最終更新
            If cA.GetDate("作成日") > dt最終 Then
                dt最終 = cA.GetDate("作成日")
            End If
        Next
        mTelriviaModule.利用者個人_訪問看護帳票作成日_update("訪問看護指示書_登録数", str作成日Key.List.Length, "訪問看護指示書_最終更新日", dt最終, myLock, UsrKey)
        PropLog.Debugログ出力(myLock.PreviousSqlText)

        '代入
        c提供サービス計画書_訪問看護指示書.s_Set最新指示書期間(myLock, UsrKey, False)
        c提供サービス計画書_訪問看護指示書.s_Set最新指示書期間(myLock, UsrKey, True)

        mTelriviaModule.s_Update指示書状況(UsrKey, myLock)

        ' Both the counter and the latest date are reset before each table so that totals do not
        ' carry over; Nothing for a `Date` is its minimum value.
        str作成日Key = New cSqlString
        dt最終 = Nothing

        For Each cA As cAdo In New SelectAll("T_サービス計画_提供_訪問看護計画書", cWhere, "", myLock)
            str作成日Key.Add(cA.GetString("PK_計画書基準"), "'", ",", "")
            '最終更新
            If cA.GetDate("作成日") > dt最終 Then
                dt最終 = cA.GetDate("作成日")
            End If
        Next
        mTelriviaModule.利用者個人_訪問看護帳票作成日_update("訪問看護計画書Renew_登録数", str作成日Key.List.Length, "訪問看護計画書Renew_最終更新日", dt最終, myLock, UsrKey)
        PropLog.Debugログ出力(myLock.PreviousSqlText)

        str作成日Key = New cSqlString
        dt最終 = Nothing
        For Each cA As cAdo In New SelectAll("T_サービス計画_提供_訪問看護報告書", cWhere, "", myLock)
            str作成日Key.Add(cA.GetString("PK_報告書基準"), "'", ",", "")
            '最終更新
            If cA.GetDate("作成日") > dt最終 Then
                dt最終 = cA.GetDate("作成日")
            End If
        Next
        mTelriviaModule.利用者個人_訪問看護帳票作成日_update("訪問看護報告書_登録数", str作成日Key.List.Length, "訪問看護報告書_最終更新日", dt最終, myLock, UsrKey)
        PropLog.Debugログ出力(myLock.PreviousSqlText)

        str作成日Key = New cSqlString
        dt最終 = Nothing
        For Each cA As cAdo In New SelectAll("T_サービス計画_提供_訪問看護記録書Ⅰ", cWhere, "", myLock)
            str作成日Key.Add(cA.GetString("PK_記録書Ⅰ基準"), "'", ",", "")
            '最終更新
            If cA.GetDate("作成日") > dt最終 Then
                dt最終 = cA.GetDate("作成日")
            End If
        Next
        mTelriviaModule.利用者個人_訪問看護帳票作成日_update("訪問看護記録書Ⅰ_登録数", str作成日Key.List.Length, "訪問看護記録書Ⅰ_最終更新日", dt最終, myLock, UsrKey)
        PropLog.Debugログ出力(myLock.PreviousSqlText)

        str作成日Key = New cSqlString
        dt最終 = Nothing
        For Each cA As cAdo In New SelectAll("T_サービス計画_提供_訪問看護記録書Ⅱ", cWhere, "", myLock)
            str作成日Key.Add(cA.GetString("PK_記録書Ⅱ基準"), "'", ",", "")
            '最終更新
            If cA.GetDate("作成日") > dt最終 Then
                dt最終 = cA.GetDate("作成日")
            End If
        Next
        mTelriviaModule.利用者個人_訪問看護帳票作成日_update("訪問看護記録書Ⅱ_登録数", str作成日Key.List.Length, "訪問看護記録書Ⅱ_最終更新日", dt最終, myLock, UsrKey)
        PropLog.Debugログ出力(myLock.PreviousSqlText)

        str作成日Key = New cSqlString
        dt最終 = Nothing
        For Each cA As cAdo In New SelectAll("T_サービス計画_提供_訪問看護情報提供書", cWhere, "", myLock)
            str作成日Key.Add(cA.GetString("PK_情報提供書基準"), "'", ",", "")
            '最終更新
            If cA.GetDate("作成日") > dt最終 Then
                dt最終 = cA.GetDate("作成日")
            End If
        Next
        mTelriviaModule.利用者個人_訪問看護帳票作成日_update("訪問看護情報提供書_登録数", str作成日Key.List.Length, "訪問看護情報提供書_最終更新日", dt最終, myLock, UsrKey)
        PropLog.Debugログ出力(myLock.PreviousSqlText)

        ' Releases the lock taken at the start, after all six tables have been processed.
        mLock.UnLockDB(myLock, "", Date.MinValue)

    End Sub

#End Region
End Class
