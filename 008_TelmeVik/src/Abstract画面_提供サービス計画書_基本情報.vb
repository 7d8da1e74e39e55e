''' <summary>
''' Drives the basic-information page of a provided-service plan. It builds the f提供サービス計画書_基本 form,
''' swaps in a page-switch button supplied by the subclass, and gives the base screen framework the
''' record list, the data object and the print class. Subclasses set the service kind, the data and
''' print types and the cache field names. The service kind number goes into the find key, the list
''' query, the save and the cache update. The constructor must run in the shown order, because the
''' handler wiring needs the page button and the data instance needs the control list.
''' </summary>
Public MustInherit Class Abstract画面_提供サービス計画書_基本情報
    Inherits Abstract画面_基本_計画書関連

    ''' <summary>
    ''' Created once in the constructor; every screen property and handler reads from it, and
    ''' クライアントForm_Nothing clears it.
    ''' </summary>
    Protected WithEvents クライアントForm As f提供サービス計画書_基本
    ''' <summary>
    ''' Takes the place of the form's designer page button at the same location, and is the one
    ''' control placed in m無視するコントロール.
    ''' </summary>
    Private Myページ切り替えボタン As Abstract提供サービス計画書ページ切り替えボタン
    ''' <summary>
    ''' Set only by Create印刷処理クラスインスタンス and exposed through 印刷処理クラス.
    ''' </summary>
    Private m印刷処理クラス As Abstract印刷_サービス計画_提供サービス計画書

    Public MustOverride Function Create基本情報データインスタンス() As Abstractデータ_提供サービス計画書_基本情報v5
    ''' <summary>
    ''' Receives the control list built in the constructor, after context menus have been attached
    ''' to it.
    ''' </summary>
    Public MustOverride Sub Create基本情報データインスタンスWithItemData(ByVal itemList As List(Of cItemData))
    ''' <summary>
    ''' Called from this class's constructor, so it runs before any derived constructor body and an
    ''' override cannot rely on fields that body sets.
    ''' </summary>
    Public MustOverride Function CreateMyページ切り替えボタン() As Abstract提供サービス計画書ページ切り替えボタン

    Public MustOverride Function サービス種類() As en.サービス種類

    ''' <summary>
    ''' Integer form of サービス種類, used in the find key, the list filter, the save and the cache
    ''' update.
    ''' </summary>
    Public ReadOnly Property サービス種類番号() As Integer
        Get
            Return サービス種類()
        End Get
    End Property

    Public MustOverride ReadOnly Property 利用者キャッシュ最新作成番号フィールド名() As String
    Public MustOverride ReadOnly Property 利用者キャッシュ最新作成日フィールド名() As String

    ''' <summary>
    ''' Read into mSelIndex when the screen is built, and written back from mSelIndex each time a
    ''' record is chosen.
    ''' </summary>
    Public MustOverride Property 作成状況ComboLastSelectedIndex() As Integer

    Public MustOverride ReadOnly Property mData() As Abstractデータ_提供サービス計画書_基本情報v5

    ''' <summary>
    ''' Exposes the subclass data object to the base class as cデータ_基本.
    ''' </summary>
    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb計画作成日
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        クライアントForm = New f提供サービス計画書_基本

        クライアントForm.My提供_計画書PageButton1.Visible = False
        ' The designer button is only a placeholder: it is hidden and its location is reused for
        ' the subclass button, which is then added and brought to the front so that no sibling
        ' covers it.
        Myページ切り替えボタン = CreateMyページ切り替えボタン()
        Myページ切り替えボタン.Location = クライアントForm.My提供_計画書PageButton1.Location

        クライアントForm.Controls.Add(Myページ切り替えボタン)
        Myページ切り替えボタン.BringToFront()
        ReDim m無視するコントロール(0)
        m無視するコントロール(0) = Myページ切り替えボタン

        ' Must follow the button creation, since AddHandler_Sub attaches to the button's
        ' _MyButtonsClicking event.
        Me.AddHandler_Sub()

        ' Publishes the form to Run and marks it as loaded before the control list and the data
        ' instance are created.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' The same item list first gets context menus for the table and is then handed to the
        ' subclass to build the data instance.
        Dim itemList As List(Of cItemData) = MyBase.CreateControlList
        SetContextMenu("T_サービス計画_提供_基本情報", itemList, "")
        Create基本情報データインスタンスWithItemData(itemList)

        ' The {0} is left unformatted for a later plan key; only the service number is filled in
        ' now. For service number 5 the key reads [PK_計画基準] = '{0}' And [サービス区分] = 5.
        mFindKey = "[PK_計画基準] = '{0}'" & String.Format(" And [サービス区分] = {0}", サービス種類番号)
        mSelIndex = 作成状況ComboLastSelectedIndex

        '訪問看護の基本情報だけ職業欄が存在する
        Hidegrp職業At訪問看護計画書以外()
    End Sub

    ''' <summary>
    ''' Hides the occupation group box; the control stays on the form, so hist職業 keeps its change
    ''' handler.
    ''' </summary>
    Private Sub Hidegrp職業At訪問看護計画書以外()
        クライアントForm.grp職業.Visible = False
        Exit Sub
    End Sub

    ''' <summary>
    ''' The base-class factory hook, passed on to the subclass.
    ''' </summary>
    Protected Overrides Function Createデータ_基本インスタンス() As cデータ_基本
        Return Create基本情報データインスタンス()
    End Function

    ''' <summary>
    ''' All parameters are ignored. The list always holds the selected user's plans for this service
    ''' kind, highest plan number first, and the base call then builds the combo from it.
    ''' </summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        Me.mViewList = MakeListOfNew("T_サービス計画_提供_基本情報", String.Format("[FK_利用者] = '{0}' And [サービス区分] = {1}", mFirstCare_共通情報.Selected利用者Key, サービス種類番号), "[計画書番号] desc")
        MyBase.InvokeMakeList()
    End Sub

    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        Dim xd As Abstractデータ_提供サービス計画書_基本情報v5 = DirectCast(d, Abstractデータ_提供サービス計画書_基本情報v5)
        ' Shows the plan number padded to two digits, a full-width space and the Japanese-era base
        ' date, keyed by PK_計画基準; plan 3 shows as "03" and plan 12 as "12".
        Return New cComboData(Format(xd.計画書番号, "0#") & "　" & fc.d日付関係.和暦YMD(xd.計画基準日, False), CStr(xd.PK_計画基準))
    End Function

    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_DataListSelected(sender, e)
        ' The base handler updates mSelIndex, and the value is stored back through the subclass
        ' property.
        Me.作成状況ComboLastSelectedIndex = mSelIndex
    End Sub

    ''' <summary>
    ''' Refreshes the user cache's latest plan number and date, counting only rows of this service
    ''' kind, before the base refresh.
    ''' </summary>
    Public Overrides Sub 利用者リスト更新()
        '最新作成番号、最新作成日
        利用者個人_計画書作成日_update("T_サービス計画_提供_基本情報", _
                                    "計画書番号", Me.利用者キャッシュ最新作成番号フィールド名, _
                                    "計画基準日", Me.利用者キャッシュ最新作成日フィールド名, False, String.Format("[サービス区分] = '{0}'", サービス種類番号), Nothing)
        'コード
        Z_c提供サービス計画書_基本.s_Update利用者リスト_訪問看護("")

        MyBase.利用者リスト更新()
    End Sub

    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        ' Key fields are stamped from the current selection just before the base save, so the
        ' record is saved under the selected user and this service kind.
        Me.mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        Me.mData.利用者_氏名 = mCashManager.Get利用者情報(Me.mData.FK_利用者).simei
        Me.mData.サービス区分 = CInt(Me.サービス種類())
        Me.mData.IsRunning複写処理 = Me.Is複写
        Return MyBase.InvokeSaveData(isNew)
    End Function

    ''' <summary>
    ''' After data is copied into a new record, clears the date-list selection so that no existing
    ''' plan appears chosen, and resets the change date to NewDate.
    ''' </summary>
    Public Overrides Sub 新規作成のデータ複写後の処理()
        With クライアントForm
            .cmb計画作成日.SelectedIndex = -1
            .DateS計画変更日._My日付 = NewDate
        End With
    End Sub

    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' The subclass factory decides the concrete print class.
        m印刷処理クラス = Create印刷クラスインスタンス()
    End Sub

    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return Me.m印刷処理クラス
        End Get
    End Property

    ''' <summary>
    ''' Called by Create印刷処理クラスインスタンス; the result is held in m印刷処理クラス.
    ''' </summary>
    Public MustOverride Function Create印刷クラスインスタンス() As Abstract印刷_サービス計画_提供サービス計画書

    ''' <summary>
    ''' Left empty, so loading the print dialog does nothing extra here.
    ''' </summary>
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' After the base fill, a combo is refilled only when its tag names one of the four cases;
    ''' untagged combos keep what the base set. Each case clears the items first, so a tag naming
    ''' several cases ends with the last of them.
    ''' </summary>
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
        MyBase.bcInitCombo(combo)

        If combo Is Nothing Then Exit Sub
        If combo.Tag Is Nothing Then Exit Sub

        Dim strTag As String = CStr(combo.Tag)
        Dim strName As String = combo.Name
        Dim strAryNouritakoFutankuBun() As String = Nothing
        Dim n有効ジョブ数 As Integer

        With combo
            ' The second entry depends on the active tab: "自立" for the visiting-nursing plan and
            ' "非該当" otherwise. The blank first entry allows no level to be chosen.
            If InStr(strTag, "要介護度") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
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
            End If

            If InStr(strTag, "支援事業所_番号") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                Dim j As cCashJigyosyo

                ' An office is kept only if it has a key, a nonblank 有効フラグ, and service 43 or 46.
                ' The label uses the 46 name when the office has only 46, and the 43 name
                ' otherwise; the value is always 事業所番号.
                For Each j In mCashManager.mJigyosyoJoho_V2
                    If j Is Nothing Then Continue For
                    If j.PK_サービス事業者 = "" Then Continue For
                    If j.GetTantoService(43) = False And j.GetTantoService(46) = False Then Continue For
                    If j.有効フラグ = "" Then Continue For

                    If j.GetTantoService(43) = False And j.GetTantoService(46) = True Then
                        .Items.Add(New cComboData(j.GetKobetuMeisyo(46), j.事業所番号))
                    Else
                        .Items.Add(New cComboData(j.GetKobetuMeisyo(43), j.事業所番号))
                    End If
                Next
            End If

            If InStr(strTag, "保険者番号") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                ' Both arrays are sized to the full cache, filled only with valid insurers, then
                ' trimmed to the filled count. When none are valid the count stays at -1, and
                ' ReDim leaves both arrays empty.
                Dim aryHokenja(mCashManager.mHokensyaJoho.Length - 1) As cデータ_保険者
                Dim aryHokenjaKey(UBound(aryHokenja)) As String

                Dim i As cデータ_保険者
                Dim j As cデータ_保険者
                n有効ジョブ数 = -1

                For Each i In mCashManager.mHokensyaJoho
                    If i Is Nothing Then Continue For
                    If i.IsYuko = False Then Continue For

                    n有効ジョブ数 += 1
                    aryHokenja(n有効ジョブ数) = i
                    aryHokenjaKey(n有効ジョブ数) = i.保険者番号
                Next

                ReDim Preserve aryHokenja(n有効ジョブ数)
                ReDim Preserve aryHokenjaKey(n有効ジョブ数)
                ' Sorts insurers by their number text through the parallel key array; for example,
                ' keys "200" and "100" put the 100 insurer first. The display text is the number,
                ' a space and the name.
                Array.Sort(aryHokenjaKey, aryHokenja)

                For Each j In aryHokenja
                    If Not j Is Nothing Then
                        If j.IsYuko = True Then
                            .Items.Add(New cComboData(j.保険者番号 & " " & j.保険者名, j.保険者番号))
                        End If
                    End If
                Next
            End If

            '****20090313追加********************************
            If InStr(strTag, "作成者") > 0 Then
                ' Unlike the other cases, the creator list has no blank entry. It lists valid
                ' staff by full name, keyed by staff code.
                .Items.Clear()
                Dim i As cデータ_ログイン
                For Each i In mCashManager.mSyokuinJoho
                    If Not i Is Nothing Then
                        If i.IsYuko = True Then
                            .Items.Add(New cComboData(i.Sei & " " & i.Mei, i.SyokuinCode))
                        End If
                    End If
                Next
            End If
            '************************************************
        End With
    End Sub

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        ' Page-switch clicks run the category list check before the switch happens.
        AddHandler Myページ切り替えボタン._MyButtonsClicking, AddressOf クライアントForm_ページ切り替えボタンClicking
        AddHandler クライアントForm.btn複写.Click, AddressOf クライアントForm_btn複写Click
        AddHandler クライアントForm.btn緊急連絡先1.Click, AddressOf クライアントForm_btn連絡1Click
        AddHandler クライアントForm.btn緊急連絡先2.Click, AddressOf クライアントForm_btn連絡2Click
        AddHandler クライアントForm.btn主治医.Click, AddressOf クライアントForm_btn主治医Click
        AddHandler クライアントForm.btn主治医２.Click, AddressOf クライアントForm_btn主治医２Click
        AddHandler クライアントForm.btn主治医３.Click, AddressOf クライアントForm_btn主治医３Click
        ' Choosing a support office refreshes that office's phone number on the form.
        AddHandler クライアントForm.cmb支援事業所名.SelectedValueChanged, AddressOf クライアントForm_cmb支援事業所名_SelectedChanged
        ' Edits to the occupation field go through the shared change handler.
        AddHandler クライアントForm.hist職業._MyTextChanged, AddressOf Event_値変更
    End Sub

    Private Sub クライアントForm_ページ切り替えボタンClicking( _
        ByVal sender As MyButton, ByRef isCancel As Boolean)

        Dim ValidNo As Boolean
        ' ValidNo is filled by reference and becomes the button's change flag; isCancel is never
        ' set here.
        Me.カテゴリ別共通リスト_Clicking(ValidNo)
        Me.Myページ切り替えボタン.変更フラグ = ValidNo
    End Sub

    Public Overrides Sub Invoke新規作成時DataSet( _
                    ByVal NewDate As Date, _
                    ByVal NewK1Data As cデータ_計画書_計画書1, _
                    ByVal NewService As String, _
                    ByVal Newひな型 As cデータ_日常業務_日誌_基本)

        ' Only the base date and the user fields are set; the other arguments are unused here.
        Me.mData.計画基準日 = NewDate
        Me.mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        Me.mData.利用者_氏名 = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key).simei
    End Sub

    ''' <summary>
    ''' A new plan starts by running the copy, first-contact and first-doctor routines with Nothing
    ''' as the sender, so the copy routine's family-diagram prompt appears for each new plan.
    ''' </summary>
    Public Overrides Sub 新規作成時の処理()
        クライアントForm_btn複写Click(Nothing, Nothing)
        クライアントForm_btn連絡1Click(Nothing, Nothing)
        クライアントForm_btn主治医Click(Nothing, Nothing)
        Exit Sub
    End Sub

    ''利用者基本情報画面の内容を複写する
    Private Sub クライアントForm_btn複写Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim i As Integer

        '対象利用者の基本情報を取得する。
        Dim xu As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        ' The insurance details come from the user's cached insurance certificate, fetched with
        ' fixed arguments.
        Dim xh As cCashHokensyo = xu.GetHokensyoInf(#12/31/2099#, False, "")

        With クライアントForm
            'データをセットする。
            .txt被保険者番号.Text = xh.HihoNo
            .zip本人._My郵便番号 = xu.yubinNo
            .hist都道府県_本人連絡先._Myデータ取得または設定 = xu.JusyoKen
            .hist市区町村_本人連絡先._Myデータ取得または設定 = xu.JusyoSiku
            ' The address parts are joined and cut to the text box's MaxLength; with MaxLength 10,
            ' "ABCDEFG" & "HIJKL" becomes "ABCDEFGHIJ".
            .txt住所１_本人連絡先.Text = Left(xu.JusyoSonota1 & xu.JusyoSonota2, .txt住所１_本人連絡先.MaxLength)
            .MyTel1._My電話番号 = xu.TEL
            .cmb緊急_氏名.ComboBox1.Text = xu.Renraku1_Simei
            .cmb緊急_続柄.ComboBox1.Text = xu.Renraku1_Kankei
            .zip緊急._My郵便番号 = xu.Renraku1_YubinNo
            .hist都道府県_緊急.ComboBox1.Text = xu.Renraku1_JusyoKen
            .hist市区町村_緊急.ComboBox1.Text = xu.Renraku1_JusyoSiku
            .txt緊急住所.Text = Left(xu.Renraku1_JusyoSonota1 & xu.Renraku1_JusyoSonota2, .txt緊急住所.MaxLength)
            .tel緊急._My電話番号 = xu.Renraku1_TEL

            'リストを検索しキーが一致するものをＳＥＬＥＣＴさせる。
            For Each o As cComboData In .cmb支援事業所名.Items
                If xh.SiteiJigyosyoNo43_Jno = o.内部キー Then
                    .cmb支援事業所名.SelectedItem = o
                    Exit For
                End If
            Next

            'ケアマネを選択
            If xh.IsTajigyosyo = True Then
                .cmb担当ケアマネ.ComboBox1.Text = xh.SiteiJigyosyoNo43_Tanto
            Else
                .cmb担当ケアマネ.ComboBox1.Text = mCashManager.Get職員情報(xu.TantosyaId).氏名
            End If

            For Each o As cComboData In .cmb事業所.Items
                If xh.SiteiJigyosyoNo43_Jno = o.内部キー Then
                    .cmb事業所.SelectedItem = o
                    Exit For
                End If
            Next

            ' The office phone lookup uses service 43, or 46 when the certificate's IsYobo is
            ' true.
            i = 43
            If xh.IsYobo = True Then
                i = 46
            End If
            .tel支援事業所._My電話番号 = Get事業所情報From番号(xh.SiteiJigyosyoNo43_Jno, i).TEL

            'リストを検索しキーが一致するものをＳＥＬＥＣＴさせる。
            For Each o As cComboData In .Cmb要介護度.Items
                If xh.Yokaigodo = o.内部キー Then
                    .Cmb要介護度.SelectedItem = o
                    Exit For
                End If
            Next

            'リストを検索しキーが一致するものをＳＥＬＥＣＴさせる。
            For Each o As cComboData In .cmb保険者.Items
                If xh.HokensyaNo = o.内部キー Then
                    .cmb保険者.SelectedItem = o
                    Exit For
                End If
            Next

            .Date有効FROM._My日付 = xh.yukouKaisiBi
            .Date有効TO._My日付 = xh.syuryoBi
            .DateS計画変更日._My日付 = NewDate
        End With

        ' The family diagram is replaced only if the user answers Yes.
        If MessageBox.Show("「基本情報」から家族図を取得しますか？", "FirstCare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            クライアントForm.My家族図_画面用1.Data2Screen(Get家族構成図From基本情報(mFirstCare_共通情報.Selected利用者Key), False)
        End If
    End Sub

    ''利用者名簿の連絡先１の情報を取得する。
    Private Sub クライアントForm_btn連絡1Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Writes contact 1 into the emergency fields. The contact 2 button fills the same fields,
        ' so whichever button is clicked last wins.
        Dim xu As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        With クライアントForm
            .cmb緊急_氏名.ComboBox1.Text = xu.Renraku1_Simei
            .cmb緊急_続柄.ComboBox1.Text = xu.Renraku1_Kankei
            .zip緊急._My郵便番号 = xu.Renraku1_YubinNo
            .hist都道府県_緊急.ComboBox1.Text = xu.Renraku1_JusyoKen
            .hist市区町村_緊急.ComboBox1.Text = xu.Renraku1_JusyoSiku
            .txt緊急住所.Text = Left(xu.Renraku1_JusyoSonota1 & xu.Renraku1_JusyoSonota2, .txt緊急住所.MaxLength)
            .tel緊急._My電話番号 = xu.Renraku1_TEL
        End With
    End Sub

    ''利用者名簿の連絡先２の情報を取得する
    Private Sub クライアントForm_btn連絡2Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim xu As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        With クライアントForm
            .cmb緊急_氏名.ComboBox1.Text = xu.Renraku2_Simei
            .cmb緊急_続柄.ComboBox1.Text = xu.Renraku2_Kankei
            .zip緊急._My郵便番号 = xu.Renraku2_YubinNo
            .hist都道府県_緊急.ComboBox1.Text = xu.Renraku2_JusyoKen
            .hist市区町村_緊急.ComboBox1.Text = xu.Renraku2_JusyoSiku
            .txt緊急住所.Text = Left(xu.Renraku2_JusyoSonota1 & xu.Renraku2_JusyoSonota2, .txt緊急住所.MaxLength)
            .tel緊急._My電話番号 = xu.Renraku2_TEL
        End With
    End Sub

    ''利用者名簿主治医１の情報を取得する。
    Private Sub クライアントForm_btn主治医Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' All three doctor buttons share one set of physician fields on the form, and each
        ' overwrites what the previous one wrote.
        Dim xu As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        With クライアントForm
            .MyHistoryCombo1.ComboBox1.Text = xu.Syujii_ByoinMei
            .hist主治医師名.ComboBox1.Text = xu.Syujii_Simei
            .TextBox11.Text = xu.Syujii_ByoinKaMei
            .tel主治医._My電話番号 = xu.Syujii_TEL
            .fax主治医._My電話番号 = xu.Syujii_FAX
            .zip主治医._My郵便番号 = xu.Syujii_YubinNo
            .hist都道府県_主治医._Myデータ取得または設定 = xu.Syujii_JusyoKen
            .hist市区町村_主治医._Myデータ取得または設定 = xu.Syujii_JusyoSiku
            .txt住所１_主治医.Text = xu.Syujii_JusyoSonota1 & xu.Syujii_JusyoSonota2
        End With
    End Sub

    ''利用者名簿の歯科医の情報を取得する
    Private Sub クライアントForm_btn主治医２Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim xu As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        With クライアントForm
            .MyHistoryCombo1.ComboBox1.Text = xu.歯科医_病院名
            .hist主治医師名.ComboBox1.Text = xu.歯科医_氏名
            .TextBox11.Text = xu.歯科医_病院科名
            .tel主治医._My電話番号 = xu.歯科医_TEL
            .fax主治医._My電話番号 = xu.歯科医_FAX
            .zip主治医._My郵便番号 = xu.歯科医_郵便番号
            .hist都道府県_主治医._Myデータ取得または設定 = xu.歯科医_住所_都道府県
            .hist市区町村_主治医._Myデータ取得または設定 = xu.歯科医_住所_市区町村
            .txt住所１_主治医.Text = xu.歯科医_住所_その他1
        End With
    End Sub

    Private Sub クライアントForm_btn主治医３Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim xu As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        With クライアントForm
            .MyHistoryCombo1.ComboBox1.Text = xu.医療情報3_病院名
            .hist主治医師名.ComboBox1.Text = xu.医療情報3_氏名
            .TextBox11.Text = xu.医療情報3_病院科名
            .tel主治医._My電話番号 = xu.医療情報3_TEL
            .fax主治医._My電話番号 = xu.医療情報3_FAX
            .zip主治医._My郵便番号 = xu.医療情報3_郵便番号
            .hist都道府県_主治医._Myデータ取得または設定 = xu.医療情報3_住所_都道府県
            .hist市区町村_主治医._Myデータ取得または設定 = xu.医療情報3_住所_市区町村
            .txt住所１_主治医.Text = xu.医療情報3_住所_その他1 & xu.医療情報3_住所_その他2
        End With
    End Sub

    Private Sub クライアントForm_cmb支援事業所名_SelectedChanged( _
                ByVal sender As Object, ByVal e As System.EventArgs)
        ' With nothing selected, the phone number is left as it is. Otherwise the office is looked
        ' up under 43 first, and again under 46 when no office key is found.
        If Not クライアントForm.cmb支援事業所名.SelectedItem Is Nothing Then
            Dim cd As cComboData = DirectCast(クライアントForm.cmb支援事業所名.SelectedItem, cComboData)
            Dim xJigyosyo As cCashJigyosyo = cShima共通メソッド.Get事業所情報From番号(43, cd.内部キー)

            If xJigyosyo.PK_サービス事業者 = "" Then
                xJigyosyo = cShima共通メソッド.Get事業所情報From番号(46, cd.内部キー)
            End If

            クライアントForm.tel支援事業所.Text = xJigyosyo.TEL
        End If
    End Sub
End Class
