' Runs the face-sheet assessment screen. It builds the form, wires its events and pairs it with a
' data object built from the same control list. Combo boxes are filled by Tag keyword in
' bcInitCombo. Age labels are recalculated whenever one of three date controls changes. Copy
' buttons pull the selected user's basic and contact details from the cache manager into the form,
' and 新規作成時の処理 reuses the copy handler to prefill a new sheet.
Imports fc.clsComFc
Imports fc.clsComFc.PublicClass
Imports fc.clsComFc.Druggist
Imports fc.clsComFc.Kanzya
Public Class cガイドライン01_フェースシート
    Inherits Abstractアセスメント_ガイドライン

    ''' <summary>ガイドライン01_フェースシートフォーム</summary>
    Private WithEvents クライアントForm As fガイドライン01_フェースシート
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    ''' <summary>データベース TBL名</summary>
    Public Const DB_TBL_NAME As String = "T_アセスメント_ガイドライン01_フェイスシート"

    ''' <summary>データクラス</summary>
    Private mData As cデータ_ガイドライン01_フェースシート

    ' =============================== 
    ' 画面共通メソッド
    ' =============================== 
    Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
        Get
            ' These overrides hand the base class this form's own controls, so shared logic works
            ' against whichever concrete form is loaded.
            Return クライアントForm
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ガイドラインボタン() As Myガイドラインボタン
        Get
            Return クライアントForm.Myガイドラインボタン1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_アセスメントSelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmbアセスメント作成日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_認定調査SelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb認定調査実施日
        End Get
    End Property

    ''' <summary>
    ''' The form is created first because the overridden AddHandler_Sub attaches to its controls.
    ''' The list from CreateControlList is then shared by SetContextMenu and the data object, so
    ''' both see the same items.
    ''' </summary>
    Public Sub New()
        ' クラスの初期化
        クライアントForm = New fガイドライン01_フェースシート

        ' クライアントフォームイベントハンドラー追加
        AddHandler_Sub()

        ' 読込済フラグON
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' クラスの初期化
        Dim itemlst As List(Of cItemData) = CreateControlList()
        SetContextMenu(DB_TBL_NAME, itemlst, "")

        ' データクラスの初期化
        mData = New cデータ_ガイドライン01_フェースシート(itemlst, DB_TBL_NAME)
    End Sub
    Public Overrides ReadOnly Property PropData() As Abstractデータ_アセスメント_ガイドライン
        Get
            Return mData
        End Get
    End Property

    ''' <summary>
    ''' Calls the base wiring first. It then sends the three date controls to one age handler and
    ''' the five copy buttons to one copy handler, and each handler tells its source apart by
    ''' control name.
    ''' </summary>
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()

        ' フォーム初期値処理
        AddHandler クライアントForm.MyDate本人._MyTextChanged, AddressOf クライアントForm_年齢Change
        AddHandler クライアントForm.MyDate連絡先._MyTextChanged, AddressOf クライアントForm_年齢Change
        AddHandler クライアントForm.MyDate相談者._MyTextChanged, AddressOf クライアントForm_年齢Change

        AddHandler クライアントForm.btn現在情報取得.Click, AddressOf クライアントForm_現在情報複写Click
        AddHandler クライアントForm.btn連絡先1_連絡先.Click, AddressOf クライアントForm_現在情報複写Click
        AddHandler クライアントForm.btn連絡先2_連絡先.Click, AddressOf クライアントForm_現在情報複写Click
        AddHandler クライアントForm.btn連絡先1_相談者.Click, AddressOf クライアントForm_現在情報複写Click
        AddHandler クライアントForm.btn連絡先2_相談者.Click, AddressOf クライアントForm_現在情報複写Click
    End Sub

    ''' <summary>
    ''' コンボボックス初期データセット
    ''' </summary>
    ''' <param name="combo"></param>
    ''' <remarks></remarks>
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
        ' The base fills combos first. The keyword checks below then replace the items of any
        ' combo whose Tag contains a known key.
        MyBase.bcInitCombo(combo)
        ' A combo with no Tag keeps whatever the base put in it.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Return

        ' Keys are matched with InStr as substrings, and each matching branch clears the list
        ' before adding. A Tag holding more than one key therefore ends with the list of the last
        ' matching branch.
        Dim work_tag As String = combo.Tag
        Dim work_comboName As String = combo.Name
        Dim ArrString() As String = Nothing

        With combo
            ' 相談受付者_担当者ID ～ 相談受付者_職種７
            If InStr(work_tag, "相談受付者_担当者ID") > 0 Then
                .Items.Clear()
                Dim s As cデータ_ログイン
                ' Only staff records that are present and flagged valid are listed. Each shows
                ' family and given name joined by a space and is keyed by staff code.
                For Each s In mCashManager.mSyokuinJoho
                    If s Is Nothing = False Then
                        If s.IsYuko Then
                            .Items.Add(New cComboData(s.Sei & " " & s.Mei, s.SyokuinCode))
                        End If
                    End If
                Next
            End If

            ' 第1種、第2種
            If InStr(work_tag, "身障手帳_種") > 0 Then
                .Items.Clear()
                .Items.Add("第1種") : .Items.Add("第2種")
            End If

            ' 1～7級
            If InStr(work_tag, "身障手帳_等級") > 0 Then
                .Items.Clear()
                .Items.Add("1級") : .Items.Add("2級") : .Items.Add("3級") : .Items.Add("4級") : .Items.Add("5級") : .Items.Add("6級") : .Items.Add("7級")
            End If

            ' 視覚障害～ヒト免疫不全ウイルスによる免疫機能障害
            If InStr(work_tag, "身障手帳_障害名等") > 0 Then
                .Items.Clear()
                .Items.Add("視覚障害")
                .Items.Add("聴覚又は平衡機能の障害")
                .Items.Add("音声機能、言語機能又はそしゃく機能の障害")
                .Items.Add("肢体不自由")
                .Items.Add("肢体不自由(上肢)")
                .Items.Add("肢体不自由(下肢)")
                .Items.Add("肢体不自由(体幹)")
                .Items.Add("心臓機能障害")
                .Items.Add("じん臓機能障害")
                .Items.Add("呼吸器機能障害")
                .Items.Add("ぼうこう又は直腸の機能障害")
                .Items.Add("小腸機能障害")
                .Items.Add("ヒト免疫不全ウイルスによる免疫機能障害")
            End If

            ' 療育手帳_等級
            If InStr(work_tag, "療育手帳_等級") > 0 Then
                .Items.Clear()
                .Items.Add("A") : .Items.Add("A1") : .Items.Add("A2")
                .Items.Add("B") : .Items.Add("B1") : .Items.Add("B2")
                .Items.Add("C")
            End If

            ' 保健福祉手帳_等級
            If InStr(work_tag, "保健福祉手帳_等級") > 0 Then
                .Items.Clear()
                .Items.Add("1級") : .Items.Add("2級") : .Items.Add("3級")
            End If

            ' 障害程度区分
            If InStr(work_tag, "障害程度区分") > 0 Then
                .Items.Clear()
                .Items.Add("区分1イ")
                .Items.Add("区分1ロ")
                .Items.Add("区分1ハ")
                .Items.Add("区分2")
                .Items.Add("区分3")
                .Items.Add("区分4")
                .Items.Add("区分5")
                .Items.Add("区分6")
            End If

        End With
    End Sub

    ''' <summary>
    ''' After the base call, fills the header panels from the user key held by mData. Each text
    ''' starts with a full-width space.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()

        ' 選択利用者の情報を画面上部にセット
        クライアントForm.NamePanel.Text = "　" & mCashManager.Get利用者情報(mData.FK_利用者).simei
        クライアントForm.NameKanaPanel.Text = "　" & mCashManager.Get利用者情報(mData.FK_利用者).KanaSei & " " & mCashManager.Get利用者情報(mData.FK_利用者).KanaMei
    End Sub

    ''' <summary>
    ''' 年齢計算
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_年齢Change(ByVal sender As Object, ByVal e As System.EventArgs)
        ' sender is taken to be a MyDate, and its control name picks which age label is updated.
        Dim m As MyDate = sender
        With クライアントForm
            Select Case m.Name
                Case "MyDate本人"
                    ' Age is measured to the assessment date held in mData, not to today. An empty
                    ' date shows the blank placeholder instead of a number.
                    If isNullDate(.MyDate本人._My日付) = False Then .lbl_本人年齢.Text = fc.d日付関係.年齢(.MyDate本人._My日付, mData.アセスメント実施日) & "歳" Else .lbl_本人年齢.Text = "  歳"
                Case "MyDate連絡先"
                    If isNullDate(.MyDate連絡先._My日付) = False Then .lbl_連絡先年齢.Text = fc.d日付関係.年齢(.MyDate連絡先._My日付, mData.アセスメント実施日) & "歳" Else .lbl_連絡先年齢.Text = "  歳"
                Case "MyDate相談者"
                    If isNullDate(.MyDate相談者._My日付) = False Then .lbl_相談者年齢.Text = fc.d日付関係.年齢(.MyDate相談者._My日付, mData.アセスメント実施日) & "歳" Else .lbl_相談者年齢.Text = "  歳"
            End Select
        End With
    End Sub
    ''' <summary>
    ''' データなしのアセスメント作成時に必要な初期処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub 新規作成時の処理()
        ' クライアント情報 現在情報 複製
        クライアントForm_現在情報複写Click(クライアントForm.btn現在情報取得, Nothing)

        ' The copy above runs with btn現在情報取得 as sender, so only the user's own basic fields are
        ' filled. The first certification survey date is then selected when the list has any
        ' entries.
        With クライアントForm
            If .cmb認定調査実施日.Items.Count > 0 Then
                .cmb認定調査実施日.SelectedIndex = 0
            End If
        End With
    End Sub
    ''' <summary>
    ''' クライアント情報 現在情報 複製
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_現在情報複写Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim param As cCashJigyosyo = New cCashJigyosyo
        ' Reads the currently selected user's cached record, and every branch below copies from
        ' this one record.
        Dim info As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        Dim hoken As cCashHokensyo = info.GetHokensyoInf(#12/31/2099#, False, "")
        mCashManager.Get_サービス事業所情報_PK_Key(hoken.JigyosyoNo43_Jno_1 & "_0", param)

        ' The clicked button's name picks which block of fields is overwritten. Both contact
        ' buttons for the same target write into the same fields, so the last one clicked wins.
        Dim b As System.Windows.Forms.Button = TryCast(sender, System.Windows.Forms.Button)
        With クライアントForm
            Select Case b.Name
                Case "btn現在情報取得" '利用者基本情報
                    ' Kana names are cut to 10 characters and kanji names to 5. For example, a
                    ' 7-character family name keeps its first 5, while shorter values pass through
                    ' unchanged.
                    .txt姓_かな.Text = Left(info.KanaSei, 10)
                    .txt名_かな.Text = Left(info.KanaMei, 10)
                    .txt姓.Text = Left(info.Sei, 5)
                    .txt名.Text = Left(info.Mei, 5)
                    ' Only these two values check a radio button; any other value leaves the
                    ' current choice as it was.
                    If info.seibetu = "男性" Then
                        .rb本人_男性.Checked = True
                    ElseIf info.seibetu = "女性" Then
                        .rb本人_女性.Checked = True
                    End If
                    .MyDate本人._My日付 = info.birth
                    .hist本人_都道府県._Myデータ取得または設定 = info.JusyoKen
                    .hist本人_市区町村._Myデータ取得または設定 = info.JusyoSiku
                    ' Address lines are cut to the text box's own MaxLength so the copied text
                    ' fits the box's limit.
                    .txt住所１_本人.Text = Left(info.JusyoSonota1, .txt住所１_本人.MaxLength)
                    .txt住所2_本人.Text = Left(info.JusyoSonota2, .txt住所2_本人.MaxLength)
                    .zip本人._My郵便番号 = info.yubinNo
                    .MyTel_本人.Text = info.TEL

                Case "btn連絡先1_連絡先"
                    .txt連絡先_氏名.Text = Left(info.Renraku1_Simei, .txt連絡先_氏名.MaxLength)
                    .hist連絡先_都道府県._Myデータ取得または設定 = info.Renraku1_JusyoKen
                    .hist連絡先_市区町村._Myデータ取得または設定 = info.Renraku1_JusyoSiku
                    ' The two free-form address parts are joined and then cut to 29 characters.
                    ' For example, parts of 20 and 15 characters give 35, of which the first 29
                    ' are kept.
                    .txt住所_連絡先.Text = _
                                Left((info.Renraku1_JusyoSonota1 & info.Renraku1_JusyoSonota2), 29)
                    ' The relationship text is cut to the combo's kanji limit before it is written
                    ' to the inner ComboBox.
                    .cmb連絡先_続柄.ComboBox1.Text = Left(info.Renraku1_Kankei, .cmb連絡先_続柄._MyMax漢字文字数)
                    .tel連絡先.Text = info.Renraku1_TEL
                    .zip連絡先._My郵便番号 = info.Renraku1_YubinNo
                Case "btn連絡先2_連絡先"
                    .txt連絡先_氏名.Text = Left(info.Renraku2_Simei, .txt連絡先_氏名.MaxLength)
                    .hist連絡先_都道府県._Myデータ取得または設定 = info.Renraku2_JusyoKen
                    .hist連絡先_市区町村._Myデータ取得または設定 = info.Renraku2_JusyoSiku
                    .txt住所_連絡先.Text = Left((info.Renraku2_JusyoSonota1 & info.Renraku2_JusyoSonota2), 29)
                    .cmb連絡先_続柄.ComboBox1.Text = Left(info.Renraku2_Kankei, .cmb連絡先_続柄._MyMax漢字文字数)
                    .tel連絡先.Text = info.Renraku2_TEL
                    .zip連絡先._My郵便番号 = info.Renraku2_YubinNo
                ' The consultant buttons copy the same contact-person data as the contact buttons,
                ' but into the consultant fields.
                Case "btn連絡先1_相談者"
                    .txt相談者_氏名.Text = Left(info.Renraku1_Simei, .txt相談者_氏名.MaxLength)
                    .hist相談者_都道府県._Myデータ取得または設定 = info.Renraku1_JusyoKen
                    .hist相談者_市区町村._Myデータ取得または設定 = info.Renraku1_JusyoSiku
                    .txt住所_相談者.Text = Left((info.Renraku1_JusyoSonota1 & info.Renraku1_JusyoSonota2), 29)
                    .cmb相談者_続柄.ComboBox1.Text = Left(info.Renraku1_Kankei, .cmb相談者_続柄._MyMax漢字文字数)
                    .tel相談者.Text = info.Renraku1_TEL
                    .zip相談者._My郵便番号 = info.Renraku1_YubinNo
                Case "btn連絡先2_相談者"
                    .txt相談者_氏名.Text = Left(info.Renraku2_Simei, .txt相談者_氏名.MaxLength)
                    .hist相談者_都道府県._Myデータ取得または設定 = info.Renraku2_JusyoKen
                    .hist相談者_市区町村._Myデータ取得または設定 = info.Renraku2_JusyoSiku
                    .txt住所_相談者.Text = Left((info.Renraku2_JusyoSonota1 & info.Renraku2_JusyoSonota2), 29)
                    .cmb相談者_続柄.ComboBox1.Text = Left(info.Renraku2_Kankei, .cmb相談者_続柄._MyMax漢字文字数)
                    .tel相談者.Text = info.Renraku2_TEL
                    .zip相談者._My郵便番号 = info.Renraku2_YubinNo
            End Select
        End With
    End Sub

    ' =============================== 
    '     選択タブとカテゴリ別 共通リスト表示
    ' =============================== 
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        ' アセスメントシート(ガイドライン)
        Return en.XXリスト表示.利用者情報リスト
    End Function
End Class
