''' <summary>
''' Runs one record-editing screen on top of Abstract画面_基本_計画書関連. The constructor creates the form,
''' wires its events, builds the control list that backs mData, and opens the basic-information
''' panel. Six switching buttons show one panel at a time. A Clicking handler records in 保存確認
''' whether the Click that follows should be ignored. Height and weight live in masked boxes and are
''' copied around the base class's data transfer. Copy, doctor and dentist buttons fill address and
''' doctor fields, unchecking a body-state box blanks its degree field and radio buttons, and
''' printing goes through c印刷_サービス計画_主治医意見書, built from mData and its FK_計画基準.
''' </summary>
Public Class c主治医意見書
  Inherits Abstract画面_基本_計画書関連

  Private WithEvents クライアントForm As f主治医意見書
  ''' <summary>
  ''' After this runs, 画面_クライアントForm returns Nothing and 画面_利用者パネル would throw on the Nothing form.
  ''' </summary>
  Public Overrides Sub クライアントForm_Nothing()
    Me.クライアントForm = Nothing
  End Sub
  Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
    Get
      Return Me.クライアントForm
    End Get
  End Property
  Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
    Get
      Return Me.クライアントForm.My利用者パネル1
    End Get
  End Property

  ''' <summary>
  ''' cmb計画作成日 is handed to the base class as its data selection list.
  ''' </summary>
  Public Overrides ReadOnly Property 画面_DataSelectList() As System.Windows.Forms.ComboBox
    Get
      Return Me.クライアントForm.cmb計画作成日
    End Get
  End Property


  ''' <summary>
  ''' The same table name is used by SetContextMenu, the data object, InvokeMakeList and 利用者リスト更新.
  ''' </summary>
  Public Const DB_TBL_NAME As String = "T_サービス計画_療養管理_病院_主治医意見書"

  Private mData As cデータ_主治医意見書

  ''' <summary>
  ''' Set by every Clicking event from カテゴリ別共通リスト_Clicking; when True the next switching Click is
  ''' ignored. It starts False, so the constructor's direct call always switches.
  ''' </summary>
  Private 保存確認 As Boolean

  Public Sub New()

    クライアントForm = New f主治医意見書()
    ' Both entries are stored before AddHandler_Sub and CreateControlList run, so any base-class
    ' code that consults m無視するコントロール already sees them.
    ReDim m無視するコントロール(1)
    m無視するコントロール(0) = CType(クライアントForm, f主治医意見書).My療養管理_医師向け_計画書PageButton1
    m無視するコントロール(1) = CType(クライアントForm, f主治医意見書).gb切り替えボタン

    AddHandler_Sub()

    Run.クライアントForm = Me.クライアントForm
    Run.クライアントFormLoadCompeted = True

    ' The control list is built once and shared: SetContextMenu and the cデータ_主治医意見書 constructor
    ' receive the same list.
    Dim list As List(Of cItemData) = MyBase.CreateControlList()
    Call SetContextMenu(DB_TBL_NAME, list, "")
    mData = New cデータ_主治医意見書(list, DB_TBL_NAME)
    Call make病院名or薬局名リスト(CType(クライアントForm, f主治医意見書).cmb主治医_病院名)

    ' Opens on the basic-information panel; 保存確認 is still False here, so the switch is not
    ' skipped.
    Me.クライアントForm_切り替えボタン_Click(クライアントForm.btn基本情報, Nothing)

  End Sub

  Public Overrides ReadOnly Property PropData() As cデータ_基本
    Get
      Return mData
    End Get
  End Property

  ''' <summary>
  ''' Called from the constructor after the base wiring. The six switching buttons handled here
  ''' match the six panels in クライアントForm_切り替えボタン_Click.
  ''' </summary>
  Public Overrides Sub AddHandler_Sub()
    MyBase.AddHandler_Sub()

    AddHandler CType(クライアントForm, f主治医意見書).btn基本情報._MyClick, AddressOf クライアントForm_切り替えボタン_Click
    AddHandler CType(クライアントForm, f主治医意見書).btn1._MyClick, AddressOf クライアントForm_切り替えボタン_Click
    AddHandler CType(クライアントForm, f主治医意見書).btn2._MyClick, AddressOf クライアントForm_切り替えボタン_Click
    AddHandler CType(クライアントForm, f主治医意見書).btn3._MyClick, AddressOf クライアントForm_切り替えボタン_Click
    AddHandler CType(クライアントForm, f主治医意見書).btn4._MyClick, AddressOf クライアントForm_切り替えボタン_Click
    AddHandler CType(クライアントForm, f主治医意見書).btn5._MyClick, AddressOf クライアントForm_切り替えボタン_Click

    AddHandler CType(クライアントForm, f主治医意見書).btn基本情報._MyClicking, AddressOf クライアントForm_切り替えボタン_Clicking
    AddHandler CType(クライアントForm, f主治医意見書).btn1._MyClicking, AddressOf クライアントForm_切り替えボタン_Clicking
    AddHandler CType(クライアントForm, f主治医意見書).btn2._MyClicking, AddressOf クライアントForm_切り替えボタン_Clicking
    AddHandler CType(クライアントForm, f主治医意見書).btn3._MyClicking, AddressOf クライアントForm_切り替えボタン_Clicking
    AddHandler CType(クライアントForm, f主治医意見書).btn4._MyClicking, AddressOf クライアントForm_切り替えボタン_Clicking
    AddHandler CType(クライアントForm, f主治医意見書).btn5._MyClicking, AddressOf クライアントForm_切り替えボタン_Clicking

    AddHandler CType(クライアントForm, f主治医意見書).btn複写.Click, AddressOf クライアントForm_btn複写Click
    AddHandler CType(クライアントForm, f主治医意見書).btn主治医.Click, AddressOf クライアントForm_btn主治医Click
    AddHandler CType(クライアントForm, f主治医意見書).btn歯科医.Click, AddressOf クライアントForm_btn歯科医Click

    ' Edits in either masked box go to the base class's Event_値変更 like other edited fields.
    AddHandler CType(クライアントForm, f主治医意見書).mtb身長.TextChanged, AddressOf Event_値変更
    AddHandler CType(クライアントForm, f主治医意見書).mtb体重.TextChanged, AddressOf Event_値変更

    Dim arrRadioButton() As CheckBox
    Dim aradioItem As CheckBox
    With CType(クライアントForm, f主治医意見書)

      ' The same list is rebuilt in InvokeData2Screen to detach and reattach this handler, so keep
      ' both lists in step when adding a body-state box. chk筋力低下 fills two slots, so it is
      ' attached twice here and detached and reattached twice there, keeping the counts equal.
      ReDim arrRadioButton(10)
      arrRadioButton(0) = .chkその他の皮膚疾患
      arrRadioButton(1) = .chk右下肢
      arrRadioButton(2) = .chk右上肢
      arrRadioButton(3) = .chk関節拘縮
      arrRadioButton(4) = .chk関節痛
      arrRadioButton(5) = .chk筋力低下
      arrRadioButton(6) = .chk筋力低下
      arrRadioButton(7) = .chk左下肢
      arrRadioButton(8) = .chk左上肢
      arrRadioButton(9) = .chk麻痺_その他
      arrRadioButton(10) = .chk褥瘡


      For Each aradioItem In arrRadioButton
        AddHandler aradioItem.CheckedChanged, AddressOf クライアントForm_RadioButtonクリア
      Next

    End With

  End Sub

  ''' <summary>
  ''' Base initialisation runs first; then the combo's Tag picks a list. InStr with
  ''' CompareMethod.Binary is a case-sensitive substring test, so a tag containing "P11_記入者"
  ''' anywhere gets the staff list. Every block clears the items first, so if a tag matched several
  ''' keys only the last block's list would remain.
  ''' </summary>
  Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
    MyBase.bcInitCombo(combo)
    ' Combos without a tag keep whatever the base class put in them.
    If combo Is Nothing OrElse combo.Tag Is Nothing Then Return

    Dim tag As String = CType(combo.Tag, String)
    Dim name As String = combo.Name
    Dim items As String() = Nothing
    With combo
      If InStr(tag, "P11_前回認定結果", CompareMethod.Binary) > 0 Then
        .Items.Clear()
        ' A blank entry leads the list so the field can be left unset.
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

      If InStr(tag, "支援事業所_番号", CompareMethod.Binary) > 0 Then
        .Items.Clear()
        ' An office is skipped when it is missing, has no PK_サービス事業者, is not in charge of 居宅支援事業所,
        ' or has an empty 有効フラグ. The shown name is the one for that service, and the stored value
        ' is the office number.
        For Each l支援事業所 As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
          If l支援事業所 Is Nothing Then Continue For
          If l支援事業所.PK_サービス事業者 = "" Then Continue For
          If Not CBool(l支援事業所.GetTantoService(cCashJigyosyo.en担当サービス.居宅支援事業所)) Then Continue For
          If l支援事業所.有効フラグ = "" Then Continue For
          .Items.Add(New cComboData(l支援事業所.GetKobetuMeisyo(cCashJigyosyo.en担当サービス.居宅支援事業所), l支援事業所.事業所番号))
        Next
      End If

      If InStr(tag, "P11_記入者", CompareMethod.Binary) > 0 Then
        .Items.Clear()
        For Each l As cデータ_ログイン In mCashManager.mSyokuinJoho
          If l Is Nothing Then Continue For
          ' Only staff with IsYuko are listed, shown as Sei and Mei joined by a space and stored
          ' as SyokuinCode.
          If l.IsYuko Then .Items.Add(New cComboData(l.Sei & " " & l.Mei, l.SyokuinCode))
        Next
      End If


    End With

  End Sub

  Protected Overrides Sub Create印刷処理クラスインスタンス()
    ' The print object gets the selected user's key, the current mData and its FK_計画基準, which it
    ' uses to load a record when its target is not a cデータ_主治医意見書.
    m印刷処理クラス = New c印刷_サービス計画_主治医意見書(CType(クライアントForm, Form), _
                              mFirstCare_共通情報.Selected利用者Key, _
                              mData, mData.FK_計画基準)
  End Sub

  Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
    Get
      Return m印刷処理クラス
    End Get
  End Property

  ''' <summary>
  ''' Left empty, so nothing extra happens when the print dialog loads.
  ''' </summary>
  Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)

  End Sub

  Private m印刷処理クラス As c印刷_サービス計画_主治医意見書

  ''' <summary>
  ''' gb切り替えボタン is one of the m無視するコントロール entries. It and btn印刷 have their Enabled state set here
  ''' directly from isEnabled after the base pass.
  ''' </summary>
  Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), ByVal isEnabled As Boolean)
    MyBase.InvokeEnabledControls(itemList, isEnabled)
    With CType(クライアントForm, f主治医意見書)
      .btn印刷.Enabled = isEnabled
      .gb切り替えボタン.Enabled = isEnabled
    End With
  End Sub

  ''' <summary>
  ''' The incoming filter and order arguments are not used. The list is always the selected user's
  ''' records, newest 作成番号 first, with single quotes doubled so a key containing ' stays inside the
  ''' SQL literal. The base call then runs with empty arguments.
  ''' </summary>
  Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
    MyBase.mViewList = cデータ_基本.MakeList(Of cデータ_主治医意見書)(DB_TBL_NAME, _
                                      "[FK_利用者] = '" & Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''") & "'", _
                                      "[作成番号] desc", _
                                      "")

    MyBase.InvokeMakeList("", "", "", "", "", "")
  End Sub

  Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
    Dim data As cデータ_主治医意見書 = CType(d, cデータ_主治医意見書)
    ' The entry text is the number padded by "0#", a full-width space, then the 和暦YMD date: 作成番号 3
    ' gives "03", while 12 stays "12". The value stored is 更新キー.
    Return New cComboData(Format(data.作成番号, "0#") & "　" & _
                          fc.d日付関係.和暦YMD(data.記入年月日, False), _
                          data.更新キー)
  End Function

  Public Overrides Sub Invoke新規作成時DataSet(ByVal NewDate As Date, ByVal NewK1Data As cデータ_計画書_計画書1, ByVal NewService As String, ByVal Newひな型 As cデータ_日常業務_日誌_基本)
    ' Only the new date is taken; the plan, service and template arguments are not used for this
    ' record type.
    mData.記入年月日 = NewDate
  End Sub

  Public Overrides Sub 利用者リスト更新()
    ' Passes this table's 作成番号 and 記入年月日 columns with their 主治医意見書_最新作成番号 and 主治医意見書_最新作成日
    ' targets, before the base refresh.
    Call mBrivariaModule.利用者個人_計画書作成日_update(DB_TBL_NAME, _
                          "作成番号", "主治医意見書_最新作成番号", _
                          "記入年月日", "主治医意見書_最新作成日", False, "", Nothing)
    MyBase.利用者リスト更新()
  End Sub

  ''' <summary>
  ''' A new record starts prefilled through the same handler as the copy button; that handler does
  ''' not read the Nothing sender and args.
  ''' </summary>
  Public Overrides Sub 新規作成時の処理()

    クライアントForm_btn複写Click(Nothing, Nothing)

  End Sub

  ''' <summary>
  ''' isCancel is left untouched and the decision travels through 保存確認 instead. It only blocks the
  ''' switch if this handler runs before the matching Click reads the field.
  ''' </summary>
  Private Sub クライアントForm_切り替えボタン_Clicking(ByVal sender As MyButton, ByRef isCancel As Boolean)

    Dim cancel As Boolean
    Call カテゴリ別共通リスト_Clicking(cancel)
    保存確認 = cancel

  End Sub

  Private Sub クライアントForm_切り替えボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    ' A True from the last Clicking cancels the switch, and buttons and panels stay as they were.
    If 保存確認 = True Then Return

    ' sender must be a MyButton; Nothing or another type leaves Btn Nothing, and the Name reads
    ' below throw.
    Dim Btn As MyButton = TryCast(sender, MyButton)
    With CType(Me.クライアントForm, f主治医意見書)


      Dim c2 As MyButton
      ' Every control in gb切り替えボタン is cast to MyButton by this loop, so placing any other control
      ' in the group would fail. The pressed button is disabled while its panel shows; the others
      ' are deselected and re-enabled.
      For Each c2 In .gb切り替えボタン.Controls
        If c2.Name = Btn.Name Then
          c2.Enabled = False
        Else
          c2._MyIs選択状態 = False
          c2.Enabled = True
        End If
      Next


      ' PanelSet matches panels by name, so this array's order need not follow the buttons. New
      ' and Delete stay visible only on the basic-information panel.
      Dim ArrPnl() As Panel = {.Pnl_基本情報, .Pnl1, .Panel2, .Panel3, .Panel4, .Panel5}
      Select Case Btn.Name

        Case "btn基本情報"
          .btn新規.Visible = True
          .btn削除.Visible = True
          Me.PanelSet(ArrPnl, "Pnl_基本情報")

        Case "btn1"
          .btn新規.Visible = False
          .btn削除.Visible = False
          Me.PanelSet(ArrPnl, .Pnl1.Name)

        Case "btn2"
          .btn新規.Visible = False
          .btn削除.Visible = False
          Me.PanelSet(ArrPnl, .Panel2.Name)

        Case "btn3"
          .btn新規.Visible = False
          .btn削除.Visible = False
          Me.PanelSet(ArrPnl, .Panel3.Name)

        Case "btn4"
          .btn新規.Visible = False
          .btn削除.Visible = False
          Me.PanelSet(ArrPnl, .Panel4.Name)

        Case "btn5"
          .btn新規.Visible = False
          .btn削除.Visible = False
          Me.PanelSet(ArrPnl, .Panel5.Name)

      End Select

    End With


    ' Runs after every switch that was not cancelled, including the one from the constructor.
    Me.クライアントForm_Myプログラム開始()

  End Sub

  ''' <summary>
  ''' Shows only the panel whose Name equals PnlName, moving it to PnlTop and PnlLeft with height
  ''' 440, and hides the rest. A name with no match hides them all.
  ''' </summary>
  Private Sub PanelSet(ByRef Pnls() As Panel, ByVal PnlName As String)

    Dim Pnl As Panel
    For Each Pnl In Pnls
      If Pnl.Name = PnlName Then
        Pnl.Visible = True
        Pnl.Top = PnlTop
        Pnl.Left = PnlLeft
        Pnl.Height = 440
      Else
        Pnl.Visible = False
      End If
    Next

  End Sub

  ''' <summary>
  ''' Every panel is placed at this one spot, so switching changes only which one is visible.
  ''' </summary>
  Private PnlTop As Integer = 203
  Private PnlLeft As Integer = 18

  ''' <summary>
  ''' Fills the user's own address and phone from the cached user record, then the same doctor
  ''' fields that クライアントForm_btn主治医Click fills.
  ''' </summary>
  Private Sub クライアントForm_btn複写Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Dim CashRiyosya As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)

    Dim c保険者情報 As cCashHokensyo = CashRiyosya.GetHokensyoInf(#12/31/2099#, False, "")
    Dim CashJigyosyo As cCashJigyosyo = Nothing
    mCashManager.Get_サービス事業所情報_PK_Key(c保険者情報.JigyosyoNo43_Jno_1 & "_0", CashJigyosyo)

    With CType(Me.クライアントForm, f主治医意見書)
      .zip本人._My郵便番号 = CashRiyosya.yubinNo
      .hist都道府県_本人._Myデータ取得または設定 = CashRiyosya.JusyoKen
      .hist市区町村_本人._Myデータ取得または設定 = CashRiyosya.JusyoSiku
      .txt本人_住所_その他1.Text = CashRiyosya.JusyoSonota1
      .txt本人_住所_その他2.Text = CashRiyosya.JusyoSonota2

      .tel本人._My電話番号 = CashRiyosya.TEL

      .cmb主治医_病院名.Text = CashRiyosya.Syujii_ByoinMei
      .txt医師名.Text = CashRiyosya.Syujii_Simei
      .zip主治医._My郵便番号 = CashRiyosya.Syujii_YubinNo
      .hist都道府県_主治医._Myデータ取得または設定 = CashRiyosya.Syujii_JusyoKen
      .hist市区町村_主治医._Myデータ取得または設定 = CashRiyosya.Syujii_JusyoSiku
      ' The two extra address parts are joined with no separator: "1-2" and "3F" give "1-23F".
      .txt住所１_主治医.Text = CashRiyosya.Syujii_JusyoSonota1 & CashRiyosya.Syujii_JusyoSonota2
      .tel主治医._My電話番号 = CashRiyosya.Syujii_TEL
      .fax主治医._My電話番号 = CashRiyosya.Syujii_FAX

    End With

  End Sub

  ''' <summary>
  ''' Fills the same doctor fields from the same cache as the copy button, without touching the
  ''' user's own address.
  ''' </summary>
  Private Sub クライアントForm_btn主治医Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Dim CashRiyosya As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)

    With CType(Me.クライアントForm, f主治医意見書)
      .cmb主治医_病院名.Text = CashRiyosya.Syujii_ByoinMei
      .txt医師名.Text = CashRiyosya.Syujii_Simei
      .zip主治医._My郵便番号 = CashRiyosya.Syujii_YubinNo
      .hist都道府県_主治医._Myデータ取得または設定 = CashRiyosya.Syujii_JusyoKen
      .hist市区町村_主治医._Myデータ取得または設定 = CashRiyosya.Syujii_JusyoSiku
      .txt住所１_主治医.Text = CashRiyosya.Syujii_JusyoSonota1 & CashRiyosya.Syujii_JusyoSonota2
      .tel主治医._My電話番号 = CashRiyosya.Syujii_TEL
      .fax主治医._My電話番号 = CashRiyosya.Syujii_FAX
    End With

  End Sub

  ''' <summary>
  ''' Unlike the other two buttons, this reads the dentist columns straight from M_利用者_個人, keyed by
  ''' mData.FK_利用者 (the loaded record's user) rather than the selected user key. It writes them into
  ''' the same doctor fields.
  ''' </summary>
  Private Sub クライアントForm_btn歯科医Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Dim CashRiyosya As cデータ_利用者_基本 = New cデータ_利用者_基本
    CashRiyosya.LoadData("M_利用者_個人", _
                                  "[PK_利用者] = '" & Replace(Me.mData.FK_利用者, "'", "''") & "'", "")

    With CType(Me.クライアントForm, f主治医意見書)
      .cmb主治医_病院名.Text = CashRiyosya.歯科医_病院名
      .txt医師名.Text = CashRiyosya.歯科医_氏名
      .zip主治医._My郵便番号 = CashRiyosya.歯科医_郵便番号
      .hist都道府県_主治医._Myデータ取得または設定 = CashRiyosya.歯科医_都道府県
      .hist市区町村_主治医._Myデータ取得または設定 = CashRiyosya.歯科医_市区町村
      .txt住所１_主治医.Text = CashRiyosya.歯科医_住所
      .tel主治医._My電話番号 = CashRiyosya.歯科医_TEL
      .fax主治医._My電話番号 = CashRiyosya.歯科医_FAX
    End With

  End Sub

  ''' <summary>
  ''' The masked boxes sit outside the base clear, so they are emptied here first.
  ''' </summary>
  Public Overrides Function InvokeClearData() As Boolean
    With CType(Me.クライアントForm, f主治医意見書)


      .mtb身長.Clear()
      .mtb体重.Clear()

    End With

    Return MyBase.InvokeClearData()
  End Function

  Public Overrides Sub InvokeData2Screen()
    With CType(Me.クライアントForm, f主治医意見書)

      '現在の情報
      If Me.mData.身長 <> "" Then .mtb身長.Text = Me.mData.身長
      ' As with 身長 above, an empty stored value leaves the box as it was, so it keeps what
      ' InvokeClearData or the previous record left.
      If Me.mData.体重 <> "" Then .mtb体重.Text = Me.mData.体重


      Dim arrRadioButton() As CheckBox
      Dim aradioItem As CheckBox

      ReDim arrRadioButton(10)
      arrRadioButton(0) = .chkその他の皮膚疾患
      arrRadioButton(1) = .chk右下肢
      arrRadioButton(2) = .chk右上肢
      arrRadioButton(3) = .chk関節拘縮
      arrRadioButton(4) = .chk関節痛
      arrRadioButton(5) = .chk筋力低下
      arrRadioButton(6) = .chk筋力低下
      arrRadioButton(7) = .chk左下肢
      arrRadioButton(8) = .chk左上肢
      arrRadioButton(9) = .chk麻痺_その他
      arrRadioButton(10) = .chk褥瘡


      ' Handlers come off while the base class loads the record, so boxes unchecked during loading
      ' do not blank the degree fields in mData or their radio buttons.
      For Each aradioItem In arrRadioButton
        RemoveHandler aradioItem.CheckedChanged, AddressOf クライアントForm_RadioButtonクリア
      Next
      MyBase.InvokeData2Screen()

      For Each aradioItem In arrRadioButton
        AddHandler aradioItem.CheckedChanged, AddressOf クライアントForm_RadioButtonクリア
      Next

    End With

  End Sub

  Public Overrides Function InvokeScreen2Data() As Boolean
    With CType(Me.クライアントForm, f主治医意見書)
      ' The masked values are copied into txt身長 and txt体重 before the base transfer, so whatever
      ' the base reads from those boxes matches what was typed.
      .txt身長.Text = .mtb身長.Text
      .txt体重.Text = .mtb体重.Text
    End With


    Return MyBase.InvokeScreen2Data()
  End Function

  ''' <summary>
  ''' Acts only when a box becomes unchecked: it blanks the matching degree field in mData and
  ''' unchecks the RadioButtons directly inside the matching panel. For example, unchecking chk褥瘡
  ''' sets 身体状態_褥瘡_程度 to "" and clears pnl_rb褥瘡's radio buttons.
  ''' </summary>
  Private Sub クライアントForm_RadioButtonクリア(ByVal sender As Object, ByVal e As System.EventArgs)

    Dim ck As CheckBox = CType(sender, CheckBox)
    If ck.Checked = True Then Return

    Dim c As Control
    Dim pnl As Panel
    With CType(クライアントForm, f主治医意見書)

      ' Starts as an empty panel, so a checkbox name with no Case clears nothing.
      pnl = New Panel()


      Select Case ck.Name
        Case .chkその他の皮膚疾患.Name
          pnl = .pnl_rbその他の皮膚疾患
          Me.mData.身体状態_皮膚疾患_程度 = ""

        Case .chk右下肢.Name
          pnl = .pnl_rb右下肢
          Me.mData.身体状態_麻痺_右下肢_程度 = ""

        Case .chk右上肢.Name
          pnl = .pnl_rb右上肢
          Me.mData.身体状態_麻痺_右上肢_程度 = ""

        Case .chk関節拘縮.Name
          pnl = .pnl_rb関節拘縮
          Me.mData.身体状態_関節拘縮_程度 = ""

        Case .chk関節痛.Name
          pnl = .pnl_rb関節の痛み
          Me.mData.身体状態_関節痛み_程度 = ""

        Case .chk筋力低下.Name
          pnl = .pnl_rb筋力低下
          Me.mData.身体状態_筋力低下_程度 = ""

        Case .chk左下肢.Name
          pnl = .pnl_rb左下肢
          Me.mData.身体状態_麻痺_左下肢_程度 = ""

        Case .chk左上肢.Name
          pnl = .pnl_rb左上肢
          Me.mData.身体状態_麻痺_左上肢_程度 = ""

        Case .chk麻痺_その他.Name
          pnl = .pnl_rb麻痺その他
          Me.mData.身体状態_麻痺_その他_程度 = ""

        Case .chk褥瘡.Name
          pnl = .pnl_rb褥瘡
          Me.mData.身体状態_褥瘡_程度 = ""

      End Select

      ' Only direct children are visited, so radio buttons nested in another container inside the
      ' panel keep their state.
      For Each c In pnl.Controls
        If TypeOf (c) Is RadioButton Then CType(c, RadioButton).Checked = False
      Next

    End With

  End Sub

End Class
