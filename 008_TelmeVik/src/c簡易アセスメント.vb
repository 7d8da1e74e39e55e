' Runs the simple assessment screen on table T_アセスメント_簡易アセスメント. The constructor creates the
' f簡易アセスメント form, registers it with Run, builds the shared control list and wraps it in a
' cデータ_簡易アセスメント held in mData. Five tab buttons choose which of five overlapping panels is
' visible: a Clicking handler records whether the base category check cancelled the switch, and
' the Click handler then does nothing. Copy buttons fill contact, physician and insurance fields
' from the cached record of the selected user. List, new-record, print and display hooks override
' the base screen class and take the user key from mFirstCare_共通情報.
Option Strict Off
Public Class c簡易アセスメント
    Inherits Abstract画面_基本_計画書関連

    ''' <summary>
    ''' Members such as 画面_利用者パネル, AddHandler_Sub and the copy handler dereference this field
    ''' without a Nothing check, so they must not run after クライアントForm_Nothing.
    ''' </summary>
    Private WithEvents クライアントForm As f簡易アセスメント
    '-----+-----------------------+-----
    Public Const DB_TBL_NAME As String = "T_アセスメント_簡易アセスメント"

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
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
    Public Overrides ReadOnly Property 画面_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmbアセスメント作成日
        End Get
    End Property


    ''' <summary>
    ''' This is the shared position for all five panels: Panelロード and the tab Click handler both
    ''' place the shown panel at Left 15, Top 151, so the panels overlap in one spot.
    ''' </summary>
    Private PnlTop As Integer = 151
    Private PnlLeft As Integer = 15

    Public Sub New()
        MyBase.New()
        '+++++++++++++++++++++++++++++++++++++++++++
        '  クライアントFormの生成
        '+++++++++++++++++++++++++++++++++++++++++++
        クライアントForm = New f簡易アセスメント


        ' ReDim with upper bound 0 gives exactly one slot, which holds the tab button group.
        ReDim m無視するコントロール(0)
        m無視するコントロール(0) = クライアントForm.gb切り替えボタン
        'イベントハンドラーの追加
        AddHandler_Sub()

        ' The form is registered with Run and marked as loaded before the control list and data
        ' object are built.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True


        '  共通となる１，２階層目の作成-----

        Dim m階層2_Item_List As List(Of cItemData) = MyBase.CreateControlList()
        ' The same item list is used for the context menu and then handed to the data object.
        SetContextMenu(DB_TBL_NAME, m階層2_Item_List, "")
        '  個別データ-----
        mData = New cデータ_簡易アセスメント(m階層2_Item_List, DB_TBL_NAME)

        'クライアントFormの操作----
        Panelロード()
        クライアントForm.Panelフェイスシート1.Select()


    End Sub

#Region " --- データ保持クラス --- "
    Private mData As cデータ_簡易アセスメント


    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property


#End Region



#Region " --- AddHandler_Sub() Prop画面のイベントー --- "
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        ' All five tab buttons share one Clicking handler and one Click handler. The Click handler
        ' tells them apart by Name, so a new tab button also needs a Case there.
        AddHandler クライアントForm.btnフェースシート1._MyClick, AddressOf クライアントForm_切り替えボタン_Click
        AddHandler クライアントForm.btnフェースシート2._MyClick, AddressOf クライアントForm_切り替えボタン_Click
        AddHandler クライアントForm.btnアセスメントシート1._MyClick, AddressOf クライアントForm_切り替えボタン_Click
        AddHandler クライアントForm.btnアセスメントシート2._MyClick, AddressOf クライアントForm_切り替えボタン_Click
        AddHandler クライアントForm.btnアセスメントシート3._MyClick, AddressOf クライアントForm_切り替えボタン_Click
        AddHandler クライアントForm.btnフェースシート1._MyClicking, AddressOf クライアントForm_切り替えボタン_Clicking
        AddHandler クライアントForm.btnフェースシート2._MyClicking, AddressOf クライアントForm_切り替えボタン_Clicking
        AddHandler クライアントForm.btnアセスメントシート1._MyClicking, AddressOf クライアントForm_切り替えボタン_Clicking
        AddHandler クライアントForm.btnアセスメントシート2._MyClicking, AddressOf クライアントForm_切り替えボタン_Clicking
        AddHandler クライアントForm.btnアセスメントシート3._MyClicking, AddressOf クライアントForm_切り替えボタン_Clicking


        ' The four copy buttons share one handler, which branches on the sender's Name.
        AddHandler クライアントForm.btn連絡先1.Click, AddressOf クライアントForm_現在情報複写Click
        AddHandler クライアントForm.btn連絡先2.Click, AddressOf クライアントForm_現在情報複写Click
        AddHandler クライアントForm.btn取得_主治医.Click, AddressOf クライアントForm_現在情報複写Click
        AddHandler クライアントForm.btn所得_介護保険.Click, AddressOf クライアントForm_現在情報複写Click


    End Sub
#End Region


#Region " --- bcInitCombo() --- "
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
        MyBase.bcInitCombo(combo)

        ' The base initialisation has already run for every combo. Only combos that have a Tag get
        ' their items rebuilt below.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub

        'グループタグが入力されている場合、項目を動的に変更する。
        Dim cTag As String = CStr(combo.Tag)

        Dim cName As String = combo.Name
        Dim arr() As String = Nothing

        With combo

            ' Tags are matched as substrings with InStr, so a tag containing several keywords runs
            ' several blocks. Each block clears the items first, so the last matching block
            ' decides the list.
            If InStr(cTag, "要介護度") > 0 Then
                .Items.Clear()
                ' A blank first item lets the level be left empty. Text and value are the same for
                ' every level.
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

            If InStr(cTag, "支援事業所_番号") > 0 Then
                .Items.Clear()
                Dim cJ As cCashJigyosyo
                ' An office from the cache is listed only if it has a key, passes
                ' GetTantoService(43) and has a non-empty 有効フラグ. The text is GetKobetuMeisyo(43)
                ' and the value is the office number.
                For Each cJ In mCashManager.mJigyosyoJoho_V2
                    If cJ IsNot Nothing AndAlso cJ.PK_サービス事業者 <> "" Then
                        If cJ.GetTantoService(43) Then
                            If cJ.有効フラグ <> "" Then
                                .Items.Add(New cComboData(cJ.GetKobetuMeisyo(43), cJ.事業所番号))
                            End If
                        End If
                    End If
                Next
            End If

            If InStr(cTag, "作成者") > 0 Then
                .Items.Clear()
                Dim c作成者 As cデータ_ログイン
                ' Staff are listed only if they are IsYuko and return a non-empty
                ' GetTantoService(43). The text is surname and given name joined by a space, and
                ' the value is SyokuinCode.
                For Each c作成者 In mCashManager.mSyokuinJoho
                    If c作成者 IsNot Nothing AndAlso c作成者.IsYuko Then
                        If c作成者.GetTantoService(43) <> "" Then
                            .Items.Add(New cComboData(c作成者.Sei & " " & c作成者.Mei, c作成者.SyokuinCode))
                        End If
                    End If
                Next
            End If

            If InStr(cTag, "受付対応者") > 0 Then
                .Items.Clear()
                Dim d As cデータ_ログイン
                ' This uses the same staff format but no service filter, so every IsYuko staff
                ' member appears.
                For Each d In mCashManager.mSyokuinJoho
                    If d IsNot Nothing AndAlso d.IsYuko Then
                        .Items.Add(New cComboData(d.Sei & " " & d.Mei, d.SyokuinCode))
                    End If
                Next
            End If
        End With

    End Sub
#End Region

#Region " --- 印刷用処理クラスのインスタンスの生成と取得 --- "
    ''' <summary>
    ''' The print-class hooks are empty and 印刷処理クラス returns Nothing, because this screen prints
    ''' through InvokePrintData instead.
    ''' </summary>
    Protected Overrides Sub Create印刷処理クラスインスタンス()
    End Sub
    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return Nothing
        End Get
    End Property

    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Public Overrides Function InvokePrintData() As Boolean
        ' InvokeScreen2Data runs first, so the executor is built from mData after the screen
        ' values have been applied.
        InvokeScreen2Data()


        Dim print簡易アセスメント As New c印刷_アセスメント_簡易アセスメント_実行メソッド(Me.mData)
        ' DoPrint belongs to Abstract印刷. The executor's overrides supply portrait orientation, the
        ' document name and the PrintKeikakusyo call. The method returns True whatever happens in
        ' printing.
        print簡易アセスメント.DoPrint()
        Return True
    End Function

#End Region






    Public Overrides Function InvokeClearData() As Boolean
        MyBase.InvokeClearData()
        クライアントForm.lbl_Name.Text = ""
        Exit Function
    End Function


    Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)
        ' This extends the base enable and disable step to controls outside the item list: the
        ' print button, the tab group and the four copy buttons.
        MyBase.InvokeEnabledControls(itemList, isEnabled)
        With クライアントForm
            .btn印刷.Enabled = isEnabled
            .gb切り替えボタン.Enabled = isEnabled
            .btn連絡先1.Enabled = isEnabled
            .btn連絡先2.Enabled = isEnabled
            .btn取得_主治医.Enabled = isEnabled
            .btn所得_介護保険.Enabled = isEnabled
        End With

    End Sub



#Region "------InvokeMakeList-------"
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' Every parameter is ignored. The list is always the selected user's records, highest
        ' creation number first; for example, key "001" gives the filter [FK_利用者] = '001'. The
        ' base method is then called with empty strings.
        mViewList = cデータ_基本.MakeList(Of cデータ_簡易アセスメント)(DB_TBL_NAME, String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key), "[作成番号] desc", "")
        MyBase.InvokeMakeList("", "", "", "", "", "")

    End Sub
    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        With CType(d, cデータ_簡易アセスメント)
            ' The label format matches the print list, but the value is 更新キー rather than 登録seq番号.
            Return New cComboData(Format(.作成番号, "0#") & "　" & fc.d日付関係.和暦YMD(.作成年月日, False), .更新キー)
        End With
    End Function
#End Region


#Region "---InvokeNew---"
    ''' <summary>
    ''' Only the date and the selected user key are stored; the other three arguments are not read
    ''' here.
    ''' </summary>
    Public Overrides Sub Invoke新規作成時DataSet(ByVal NewDate As Date, ByVal NewK1Data As cデータ_計画書_計画書1, ByVal NewService As String, ByVal Newひな型 As cデータ_日常業務_日誌_基本)
        mData.作成年月日 = NewDate
        mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
    End Sub

    ''' <summary>
    ''' After a record is copied for a new entry, NewDate is written to both mData and the on-screen
    ''' date, and IsUpdate is reset to False.
    ''' </summary>
    Public Overrides Sub 新規作成のデータ複写後の処理()
        With クライアントForm
            '--- 共通 ---
            mData.作成年月日 = NewDate
            .Date作成年月日._My日付 = NewDate
            IsUpdate = False


        End With
        Return
    End Sub


#End Region

#Region "---InvokeScreen2Data---"

#End Region

#Region "---InvokeData2Screen---"
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()

        クライアントForm.lbl_Name.Text = mCashManager.Get利用者情報(mData.FK_利用者).simei

    End Sub


    Public Overrides Sub 利用者リスト更新()
        ' This passes the column pairs 作成番号 → 簡易アセスメント_最新作成番号 and 作成年月日 → 簡易アセスメント_最新作成日 for this
        ' table to the shared update routine, then runs the base refresh.
        mBrivariaModule.利用者個人_計画書作成日_update(DB_TBL_NAME, _
                                     "作成番号", "簡易アセスメント_最新作成番号", _
                                     "作成年月日", "簡易アセスメント_最新作成日", False, "", Nothing)
        MyBase.利用者リスト更新()

    End Sub


    Public Overrides Sub 新規作成時の処理()
        ' The cached user must exist, because cRiy is dereferenced directly. The copy handler is
        ' then called for insurance, physician and contact 1, but not contact 2. Passing Nothing
        ' for e is fine because the handler never reads it.
        Dim cRiy As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        クライアントForm.txtお客様氏名.Text = cRiy.Sei & " " & cRiy.Mei
        クライアントForm_現在情報複写Click(クライアントForm.btn所得_介護保険, Nothing)
        クライアントForm_現在情報複写Click(クライアントForm.btn取得_主治医, Nothing)
        クライアントForm_現在情報複写Click(クライアントForm.btn連絡先1, Nothing)

    End Sub

#End Region
#Region " --- Panelロード --- "
    ''' <summary>
    ''' Sets the first-open state: face sheet 1 is visible and its button is disabled to mark it as
    ''' the current tab. The other four panels are hidden, and all five are moved to the shared
    ''' position.
    ''' </summary>
    Private Sub Panelロード()
        ' 初期表示
        With クライアントForm
            .btnフェースシート1.Enabled = False
            .Panelフェイスシート1.Visible = True
            .Panelフェイスシート1.Top = PnlTop
            .Panelフェイスシート1.Left = PnlLeft
            .Panelフェイスシート2.Visible = False
            .Panelフェイスシート2.Top = PnlTop
            .Panelフェイスシート2.Left = PnlLeft
            .Panelアセスメントシート1.Visible = False
            .Panelアセスメントシート1.Top = PnlTop
            .Panelアセスメントシート1.Left = PnlLeft
            .Panelアセスメントシート2.Visible = False
            .Panelアセスメントシート2.Top = PnlTop
            .Panelアセスメントシート2.Left = PnlLeft
            .Panelアセスメントシート3.Visible = False
            .Panelアセスメントシート3.Top = PnlTop
            .Panelアセスメントシート3.Left = PnlLeft
        End With
    End Sub

    ''' <summary>
    ''' Clicking sets this flag and Click reads it: True means the base check cancelled the switch.
    ''' This depends on Clicking firing before Click for the same button.
    ''' </summary>
    Private 保存確認 As Boolean
    Private Sub クライアントForm_切り替えボタン_Clicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        Dim is画面遷移Cancel As Boolean
        カテゴリ別共通リスト_Clicking(is画面遷移Cancel)
        保存確認 = is画面遷移Cancel
    End Sub
    Private Sub クライアントForm_切り替えボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' A cancelled switch leaves buttons and panels unchanged and skips クライアントForm_Myプログラム開始.
        If 保存確認 Then Exit Sub
        Dim cMyButton As MyButton = TryCast(sender, MyButton)

        With クライアントForm
            Dim ctl As MyButton
            ' Every control in gb切り替えボタン must be a MyButton, or the For Each conversion throws.
            ' The clicked button is disabled to mark it as current, and the others are deselected
            ' and re-enabled.
            For Each ctl In .gb切り替えボタン.Controls
                If ctl.Name = cMyButton.Name Then
                    ctl.Enabled = False
                Else
                    ctl._MyIs選択状態 = False
                    ctl.Enabled = True
                End If
            Next

            ' Exactly one panel ends up visible at the shared position. btn新規 is shown only on
            ' face sheet 1.
            Select Case cMyButton.Name
                Case "btnフェースシート1"
                    .btn新規.Visible = True
                    .Panelフェイスシート1.Visible = True
                    .Panelフェイスシート1.Top = PnlTop
                    .Panelフェイスシート1.Left = PnlLeft
                    .Panelフェイスシート2.Visible = False
                    .Panelアセスメントシート1.Visible = False
                    .Panelアセスメントシート2.Visible = False
                    .Panelアセスメントシート3.Visible = False
                Case "btnフェースシート2"
                    .btn新規.Visible = False
                    .Panelフェイスシート1.Visible = False
                    .Panelフェイスシート2.Visible = True
                    .Panelフェイスシート2.Top = PnlTop
                    .Panelフェイスシート2.Left = PnlLeft
                    .Panelアセスメントシート1.Visible = False
                    .Panelアセスメントシート2.Visible = False
                    .Panelアセスメントシート3.Visible = False
                Case "btnアセスメントシート1"
                    .btn新規.Visible = False
                    .Panelフェイスシート1.Visible = False
                    .Panelフェイスシート2.Visible = False
                    .Panelアセスメントシート1.Visible = True
                    .Panelアセスメントシート1.Top = PnlTop
                    .Panelアセスメントシート1.Left = PnlLeft
                    .Panelアセスメントシート2.Visible = False
                    .Panelアセスメントシート3.Visible = False
                Case "btnアセスメントシート2"
                    .btn新規.Visible = False
                    .Panelフェイスシート1.Visible = False
                    .Panelフェイスシート2.Visible = False
                    .Panelアセスメントシート1.Visible = False
                    .Panelアセスメントシート2.Visible = True
                    .Panelアセスメントシート2.Top = PnlTop
                    .Panelアセスメントシート2.Left = PnlLeft
                    .Panelアセスメントシート3.Visible = False
                Case "btnアセスメントシート3"
                    .btn新規.Visible = False
                    .Panelフェイスシート1.Visible = False
                    .Panelフェイスシート2.Visible = False
                    .Panelアセスメントシート1.Visible = False
                    .Panelアセスメントシート2.Visible = False
                    .Panelアセスメントシート3.Visible = True
                    .Panelアセスメントシート3.Top = PnlTop
                    .Panelアセスメントシート3.Left = PnlLeft
            End Select
        End With
        クライアントForm_Myプログラム開始()
    End Sub
#End Region

#Region " --- DirectPrint() --- "

#End Region

#Region " --- InvokePrint() --- "

#End Region

    Private Sub クライアントForm_現在情報複写Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The sender must be a Button, because CType throws otherwise. Its Name chooses which
        ' section is filled.
        Dim btn As System.Windows.Forms.Button = CType(sender, System.Windows.Forms.Button)
        Dim cJigyosyo As New cCashJigyosyo

        ' The cached user and its insurance record as of Today (cH) are both dereferenced later
        ' without a check, so each must be non-Nothing.
        Dim cRiyAny As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)


        Dim cH As cCashHokensyo = cRiyAny.GetHokensyoInf(Today, False, "")
        mCashManager.Get_サービス事業所情報_PK_Key(cH.JigyosyoNo43_Jno_1 & "_0", cJigyosyo)
        With クライアントForm
            ' The family diagram is reloaded for every copy button, whichever section is chosen.
            .My家族図_画面用1.Data2Screen(mBrivariaModule.Get家族構成図From基本情報(mFirstCare_共通情報.Selected利用者Key), False)
            Select Case btn.Name
                Case "btn連絡先1"
                    ' Text is cut with Left to the control's MaxLength or _MyMax漢字文字数; for
                    ' example, a 25-character name into MaxLength 20 keeps the first 20. The phone
                    ' number and postcode are copied uncut.
                    .緊急_氏名.Text = Left(cRiyAny.Renraku1_Simei, .緊急_氏名.MaxLength)
                    .緊急_続柄.ComboBox1.Text = Left(cRiyAny.Renraku1_Kankei, .緊急_続柄._MyMax漢字文字数)
                    .緊急_住所_都道府県.ComboBox1.Text = Left(cRiyAny.Renraku1_JusyoKen, .緊急_住所_都道府県._MyMax漢字文字数)
                    .緊急_住所_市区町村.ComboBox1.Text = Left(cRiyAny.Renraku1_JusyoSiku, .緊急_住所_市区町村._MyMax漢字文字数)
                    ' Address parts 1 and 2 are joined before the cut.
                    .緊急_住所.Text = Left(cRiyAny.Renraku1_JusyoSonota1 & cRiyAny.Renraku1_JusyoSonota2, .緊急_住所.MaxLength)
                    .緊急_TEL.Text = cRiyAny.Renraku1_TEL
                    .緊急_住所_郵便._My郵便番号 = cRiyAny.Renraku1_YubinNo
                Case "btn連絡先2"
                    .緊急_氏名.Text = Left(cRiyAny.Renraku2_Simei, .緊急_氏名.MaxLength)
                    .緊急_続柄.ComboBox1.Text = Left(cRiyAny.Renraku2_Kankei, .緊急_続柄._MyMax漢字文字数)
                    .緊急_住所_都道府県.ComboBox1.Text = Left(cRiyAny.Renraku2_JusyoKen, .緊急_住所_都道府県._MyMax漢字文字数)
                    .緊急_住所_市区町村.ComboBox1.Text = Left(cRiyAny.Renraku2_JusyoSiku, .緊急_住所_市区町村._MyMax漢字文字数)
                    .緊急_住所.Text = Left(cRiyAny.Renraku2_JusyoSonota1 & cRiyAny.Renraku2_JusyoSonota2, .緊急_住所.MaxLength)
                    .緊急_TEL.Text = cRiyAny.Renraku2_TEL
                    .緊急_住所_郵便._My郵便番号 = cRiyAny.Renraku2_YubinNo
                Case "btn取得_主治医"
                    ' The hospital and department names are joined with a space before the cut.
                    .主治医施設.ComboBox1.Text = Left(cRiyAny.Syujii_ByoinMei & " " & cRiyAny.Syujii_ByoinKaMei, .主治医施設._MyMax漢字文字数)
                    .主治医名.ComboBox1.Text = Left(cRiyAny.Syujii_Simei, .主治医名._MyMax漢字文字数)
                    ' Prefecture and city are set through _Myデータ取得または設定 without any cut.
                    .hist主治医_都道府県._Myデータ取得または設定 = cRiyAny.Syujii_JusyoKen
                    .hist主治医_市区町村._Myデータ取得または設定 = cRiyAny.Syujii_JusyoSiku
                    .主治医住所.Text = Left(cRiyAny.Syujii_JusyoSonota1 & cRiyAny.Syujii_JusyoSonota2, .主治医住所.MaxLength)
                    .主治医TEL.Text = cRiyAny.Syujii_TEL
                    .主治医FAX.Text = cRiyAny.Syujii_FAX
                    .zip主治医._My郵便番号 = cRiyAny.Syujii_YubinNo
                Case "btn所得_介護保険"
                    .txt被保険者番号.Text = cH.HihoNo
                    ' Each listed care level sets a fixed amount; for example, 要介護３ gives 26750. A
                    ' level not listed leaves the previous text in place. The integer becomes text
                    ' implicitly because Option Strict is Off.
                    Select Case cH.Yokaigodo
                        Case "要支援１"
                            .支給限度額.Text = 4970
                        Case "要支援２"
                            .支給限度額.Text = 10400
                        ' These three level spellings share one amount.
                        Case "経過的要介護", "経過介護", "要支援"
                            .支給限度額.Text = 6150
                        Case "要介護１"
                            .支給限度額.Text = 16580
                        Case "要介護２"
                            .支給限度額.Text = 19480
                        Case "要介護３"
                            .支給限度額.Text = 26750
                        Case "要介護４"
                            .支給限度額.Text = 30600
                        Case "要介護５"
                            .支給限度額.Text = 35830
                    End Select
                    ' The level text is copied as stored, even when no Case matched.
                    .要介護度1.Text = cH.Yokaigodo
                    .要介護認定期間1_から._My日付 = cH.Fr_from(False)
                    .要介護認定期間1_まで._My日付 = cH.syuryoBi(False)
            End Select
        End With
    End Sub

#Region " --- コントロール値チェック --- "
#End Region

End Class
