''' <summary>
''' Shows a twelve-month line graph, a per-office list and per-month office counts of unit totals
''' read from T_実績管理_単位数管理, limited to the offices held for each service code in
''' mCashManager.認証適用後のサービス種類別自社FK_事業所List. クライアントForm_Myプログラム開始 is the central refresh: it reloads
''' only when mOld_FK_Jigyosyo differs from the selected office, so the combo, checkbox and
''' category-list handlers clear that field or change the selection before calling it. A reload runs
''' InvokeLoadData, which builds the SQL filter and fills 利用者別集計_リスト with one c集計リスト_Data per
''' office, and then InvokeData2Screen, which totals those entries into the graph, month headers,
''' list rows and counts. InvokeLoadData also flags the service codes that have an office in
''' m自社提供サービス種類List, and checkBoxサービス種類_有効無効化 reads those flags to enable checkboxes. Checkbox,
''' color-panel and icon lookups are arrays indexed by the two-digit service code, with the second
''' code of each pair pointing at the same control.
''' </summary>
Public Class c実績管理_自社提供_推移グラフ
  Inherits c画面_基本

#Region "コンポーネント "

  ''' <summary>
  ''' The form this screen drives; it is set to Nothing by クライアントForm_Nothing, which is why the
  ''' VisibleChanged handler checks for Nothing before touching it.
  ''' </summary>
  Private WithEvents クライアントForm As f実績管理_自社提供_折れ線グラフ

  ''' <summary>
  ''' The order matters: the month-label, color-panel and icon lists must exist before handlers are
  ''' attached, and mIsリフレッシュ_chkサービス種類 is left True so that the first reload also sets which
  ''' service checkboxes are enabled.
  ''' </summary>
  Public Sub New()
    クライアントForm = New f実績管理_自社提供_折れ線グラフ

    '**********************************************************
    '* サービス種類別　コントロールの初期表示(基本Show)
    '**********************************************************
    '### 初期処理前コントロール_非表示(val_Form)
    初期処理前_コントロール非表示()

    'FKコンボを作る
    '### FKコンボの作成(val_Form, New cCtl(val_Form), New Type型, Key)
    initControls()

    'ハンドラの追加
    '### リストにあるコントロールのChangedハンドラを追加(val_Form, validation)
    AddHandler_Sub()
    '### 描画擬似メソッド
    Run.クライアントForm = クライアントForm
    Run.クライアントFormLoadCompeted = True

    '======================================================================================================
    '### フォームオブジェクトの数値項目_デザイン値クリア(val_Form)
    c統計情報.Clear数値項目_デザイン値(クライアントForm)

    Dim iList As List(Of cItemData) = MyBase.CreateControlList()

    Dim JigyosyoNm As String = ""
    Dim JigyosyoNmKana As String = ""
    ' m自社_FK_支援事業所 is passed to this lookup; c集計リスト_Data.Create later compares each office key
    ' against that shared field to mark the own office in the sort key.
    mCashManager.Get自社情報_JigyosyoNo(43, m自社_FK_支援事業所, JigyosyoNm, JigyosyoNmKana, False, False, "", "")

  End Sub

#End Region

  '============================================================================================
  '* 機能       : コントロールの初期設定を行う
  '============================================================================================
  Private Sub initControls()
    '### FKコンボの作成(val_Form, New cCtl(val_Form), New Type型, Key)
    initCombo()

    With クライアントForm
      '*** 月別_見出し年月_リスト
      Dim ctrls1() As Label = New Label(11) {}
      ' ctrls1(i) becomes the heading of month column i; InvokeData2Screen writes the column
      ' headings through m月別_見出し年月_リスト(i) in this same order.
      ctrls1(0) = .Label5
      ctrls1(1) = .Label2
      ctrls1(2) = .Label6
      ctrls1(3) = .Label7
      ctrls1(4) = .Label8
      ctrls1(5) = .Label9
      ctrls1(6) = .Label10
      ctrls1(7) = .Label11
      ctrls1(8) = .Label12
      ctrls1(9) = .Label13
      ctrls1(10) = .Label14
      ctrls1(11) = .Label15
      For Each val_ctl As Label In ctrls1
        m月別_見出し年月_リスト.Add(val_ctl)
      Next

      '### サービス種類色_リスト
      Dim ctrls5() As Panel = New Panel(100) {}
      ' The 101-slot array is indexed by service code, and the second code of each pair points at
      ' the same panel, e.g. slots 11 and 61 both hold Panel10. Unused slots stay Nothing, so
      ' after the copy below the list index equals the code.
      ctrls5(11) = .Panel10 : ctrls5(61) = ctrls5(11)
      ctrls5(12) = .Panel73 : ctrls5(62) = ctrls5(12)
      ctrls5(13) = .Panel74 : ctrls5(63) = ctrls5(13)
      ctrls5(14) = .Panel76 : ctrls5(64) = ctrls5(14)
      ctrls5(15) = .Panel75 : ctrls5(65) = ctrls5(15)
      ctrls5(16) = .Panel77 : ctrls5(66) = ctrls5(16)
      ctrls5(17) = .Panel78 : ctrls5(67) = ctrls5(17)
      ctrls5(31) = .Panel96 : ctrls5(34) = ctrls5(31)
      ctrls5(71) = .Panel98
      ctrls5(72) = .Panel97 : ctrls5(74) = ctrls5(72)
      ctrls5(76) = .pnl定期巡回随時訪問介護看護
      For Each val_ctl As Panel In ctrls5
        mサービス種類色_リスト.Add(val_ctl)
      Next

      '----------------------------------------------------------------------------------
      initIconサービス種類() 'アイコン作成
      '----------------------------------------------------------------------------------

      'サービス種類コントロールリストを先に作っているので、チェック状態は第1ループしかでない
      mIsリフレッシュ_chkサービス種類 = True

    End With
  End Sub

  ''' <summary>
  ''' Refreshes the whole screen: office name panel, control visibility and button enabling on every
  ''' call, but data loading, line-colour choice and checkbox enabling only when the selected office
  ''' differs from the last one loaded.
  ''' </summary>
  Public Overrides Sub クライアントForm_Myプログラム開始()
    Dim is事業所変更有り As Boolean = False

    '### 優先順位
    If "" = mOld_FK_Jigyosyo OrElse mOld_FK_Jigyosyo <> mFirstCare_共通情報.Selected事業所Key Then
      is事業所変更有り = True
      mOld_FK_Jigyosyo = mFirstCare_共通情報.Selected事業所Key
    Else
      '# 操作なし
    End If
    With クライアントForm

      '### 支援事業所名表示
      Dim JigyosyoNo_Jno As String = PropDB.FC_認証時の事業所番号(False)
      Dim Name As String = ""
      Dim NameKana As String = ""

      '### 事業所名表示
      mCashManager.Get_サービス事業所情報_JigyosyoNo(43, JigyosyoNo_Jno, Name, NameKana, False, "", "")

      '### 自社が取得できなければ１１－９８を試す
      If "" = Name Then
        For idx_sv As Integer = 11 To 98
          mCashManager.Get_サービス事業所情報_JigyosyoNo(idx_sv, JigyosyoNo_Jno, Name, NameKana, False, "", "")
          If "" <> Name Then
            Exit For
          End If
        Next
      End If

      ' The value filled into the third argument of the lookup is what bcShow利用者パネル receives as
      ' its PK_Key.
      bcShow利用者パネル(Name)

      'サービス種類名
      Dim chks() As CheckBox = New CheckBox(10) {}
      chks(0) = .chk訪問介護
      chks(1) = .chk訪問入浴
      chks(2) = .chk訪問看護
      chks(3) = .chk訪問リハ
      chks(4) = .chk通所介護
      chks(5) = .chk通所リハ
      chks(6) = .chk用具貸与
      chks(7) = .chk療養管理
      chks(8) = .chk夜間訪問
      chks(9) = .chk認知通所
      chks(10) = .chk定期巡回随時訪問介護看護

      Dim pnls() As Control = New Control(10) {}
      pnls(0) = .panel色_訪問介護_線色
      pnls(1) = .Panel73
      pnls(2) = .Panel74
      pnls(3) = .Panel76
      pnls(4) = .Panel75
      pnls(5) = .Panel77
      pnls(6) = .Panel78
      pnls(7) = .Panel96
      pnls(8) = .Panel98
      pnls(9) = .Panel97
      pnls(10) = .pnl定期巡回随時訪問介護看護

      Dim SelectVisibles() As Control = New Control(2) {}
      SelectVisibles(0) = .btn利用者別推移
      SelectVisibles(1) = .btn事業者別推移
      SelectVisibles(2) = .btn自社実績推移

      Dim baseControles() As Control = New Control(2) {}
      baseControles(0) = .panel色情報_グラフ線色
      baseControles(1) = .panel色情報リスト背景色
      baseControles(2) = .baseサービス種類別プロパティ

      Dim cntrlList As New List(Of Control)(baseControles)

      ' When this flag is set, the service checkboxes, their color panels, Panel10, the total
      ' color panel and Label16 are hidden, and they are added to the list given to
      ' 初期処理前_コントロール全表示 together with the three base panels.
      If fc.Is小規模多機能版_認証済み Then
        For Each val_ctl As CheckBox In chks
          cntrlList.Add(val_ctl)
          val_ctl.Visible = False
        Next
        For Each val_ctl As Control In pnls
          cntrlList.Add(val_ctl)
          val_ctl.Visible = False
        Next
        cntrlList.Add(.Panel10)
        .Panel10.Visible = False

        cntrlList.Add(.panel合計色)
        .panel合計色.Visible = False
        cntrlList.Add(.Label16)
        .Label16.Visible = False

      End If
      初期処理前_コントロール全表示(cntrlList)

      Dim vList As New List(Of Control)(chks)

      vList.Add(.btn利用者別推移)
      vList.Add(.btn事業者別推移)
      vList.Add(.btn自社実績推移)

      '### 全コントロールの使用可否変更(Boolean, visibles)
      MyBase.初期状態_コントロール全有効化(True, vList.ToArray)

      '### ボタンの 使用可否変更
      .btn利用者別推移.Enabled = PropRes.IsUser推移グラフ_利用者別

      .btn事業者別推移.Enabled = PropRes.IsUser推移グラフ_事業者別

      Call Notifyカテゴリ別共通リスト_Refresh() '削除しない

      If is事業所変更有り Then
        Using New cWaitカーソル(クライアントForm, True)

          ' Example: with only chk訪問看護 checked the line uses Panel74's color; when a second box is
          ' checked whose panel color differs from the total color, the loop switches back to the
          ' total color and stops; with none checked the total color stays.
          m線種Color = .panel合計色.BackColor

          For i As Integer = 0 To chks.Length - 1
            If chks(i).Checked Then
              If m線種Color <> .panel合計色.BackColor Then
                m線種Color = .panel合計色.BackColor
                Exit For
              End If
              m線種Color = pnls(i).BackColor
            End If
          Next

          '-----------------------------------------------------------
          'データロード
          InvokeLoadData("", mFirstCare_共通情報.Selected事業所Key, "", "", "", "")

          InvokeData2Screen()

          ' Runs after InvokeLoadData so m自社提供サービス種類List already reflects the newly loaded office;
          ' the flag is then cleared so later reloads keep the user's checkbox choices.
          If mIsリフレッシュ_chkサービス種類 Then
            checkBoxサービス種類_有効無効化()
            mIsリフレッシュ_chkサービス種類 = False
          End If

        End Using
      End If

      .Focus()

      'アイコンサービス種類の色変え
      ShowIconサービス種類()

    End With
  End Sub

  ''' <summary>
  ''' Fills cmb対象年月 with the base year-month entries; InvokeLoadData and the heading loop in
  ''' InvokeData2Screen read the selected item's 内部キー as a date.
  ''' </summary>
  Private Sub initCombo()
    '### コンボの作成(Combo, index)
    c統計情報.MakeCombo基準年月(クライアントForm.cmb対象年月, 0)
  End Sub

  '============================================================================================
  '* 機能       : 自社提供のサービス種類のチェックボックスだけを有効にする
  '============================================================================================
  Private Sub checkBoxサービス種類_有効無効化()

    Dim f As f実績管理_自社提供_折れ線グラフ = クライアントForm

    ' Handlers are detached first because setting Checked = False below would otherwise raise
    ' CheckedChanged and rerun クライアントForm_Myプログラム開始 for every box.
    Call removeHandler_chkサービス種類()

    ' Indexed by service code, with paired codes sharing one checkbox (11 and 61 both hold
    ' chk訪問介護); every box is first disabled and unchecked.
    Dim chks() As CheckBox = New CheckBox(100) {}
    chks(11) = f.chk訪問介護 : chks(61) = chks(11) : chks(11).Enabled = False : chks(11).Checked = False
    chks(12) = f.chk訪問入浴 : chks(62) = chks(12) : chks(12).Enabled = False : chks(12).Checked = False
    chks(13) = f.chk訪問看護 : chks(63) = chks(13) : chks(13).Enabled = False : chks(13).Checked = False
    chks(14) = f.chk訪問リハ : chks(64) = chks(14) : chks(14).Enabled = False : chks(14).Checked = False
    chks(15) = f.chk通所介護 : chks(65) = chks(15) : chks(15).Enabled = False : chks(15).Checked = False
    chks(16) = f.chk通所リハ : chks(66) = chks(16) : chks(16).Enabled = False : chks(16).Checked = False
    chks(17) = f.chk用具貸与 : chks(67) = chks(17) : chks(17).Enabled = False : chks(17).Checked = False
    chks(31) = f.chk療養管理 : chks(34) = chks(31) : chks(31).Enabled = False : chks(31).Checked = False
    chks(71) = f.chk夜間訪問 : chks(71).Enabled = False : chks(71).Checked = False
    chks(72) = f.chk認知通所 : chks(74) = chks(72) : chks(72).Enabled = False : chks(72).Checked = False
    chks(76) = f.chk定期巡回随時訪問介護看護 : chks(76).Enabled = False : chks(76).Checked = False

    ' Needs InvokeLoadData to have run, since that allocates m自社提供サービス種類List. Only the first code
    ' of each pair is ever flagged, so chks(11) enables chk訪問介護 for the pair 11/61; flagged codes
    ' with no checkbox, such as 73 or 77, are skipped by the Nothing test.
    For i As Integer = 11 To 99
      If m自社提供サービス種類List(i) AndAlso chks(i) IsNot Nothing Then
        chks(i).Enabled = True
      End If
    Next

    ' Reattaches the handlers exactly once, balancing the removal above so each checkbox fires a
    ' single reload.
    Call addHandler_chkサービス種類()

  End Sub

  '------------------------------------------------------------------------------------------------------
  '* 機能     : クライアントフォームを解放する
  '------------------------------------------------------------------------------------------------------
  Public Overrides Sub クライアントForm_Nothing()

    クライアントForm = Nothing

  End Sub

  ''' <summary>
  ''' The screen edits no data record, so there is no data object to return.
  ''' </summary>
  Public Overrides Function Getデータ_基本() As cデータ_基本

    Return Nothing

  End Function

  '------------------------------------------------------------------------------------------------------
  '* 機能     : クライアントフォームを返す
  '------------------------------------------------------------------------------------------------------
  Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
    Return クライアントForm
  End Function

  '------------------------------------------------------------------------------------------------------
  '* 機能   : 新規データを作成する時に、文書名称と支援事業所名称を複写するか
  '* 戻り値 : Boolean
  '------------------------------------------------------------------------------------------------------
  Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
    Get
      Return False
    End Get
  End Property

  '============================================================================================
  '* Key     : IsDataOK
  '* 機能     : データチェックＯＫかどうか返す
  '============================================================================================
  Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean

    ' Nothing on this screen is validated, so the check always passes whatever isNew is.
    Return True

  End Function


  '============================================================================================
  '* 名称       : クライアントForm_最小化
  '* 機能       : クライアントFrmの VisibleChangedイベント
  '*            : Createした時と、最小化復帰時に呼ばれる
  '============================================================================================
  Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)

    ' Guards against VisibleChanged arriving after the form reference was released.
    If クライアントForm Is Nothing Then
      Exit Sub
    End If

    '### 表示状態に応じて
    If クライアントForm.Visible Then
      カテゴリ別共通リスト_通常表示()
    Else
      カテゴリ別共通リスト_非表示()
    End If

  End Sub

#Region "クライアントＦｏｒ　コントロール　ハンドラ"

  '============================================================================================
  '* 機能       : クライアントＦｏｒ　コントロール　ハンドラ制御
  '============================================================================================
  Private Sub AddHandler_Sub()

    '*** 画面ＦＯＲＭ　
    With クライアントForm
      ' Form visibility drives the category list: shown while the form is visible, hidden
      ' otherwise.
      AddHandler .VisibleChanged, AddressOf クライアントForm_最小化            '### --.最小化, クライアントForm_最小化

      '*** 対象年月
      AddHandler .cmb対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月Click
      '*** サービス種類 チェックボックス 

      Call addHandler_chkサービス種類()
      '*** 一覧リスト
      AddHandler .My一覧SelectList1._MyPainting, AddressOf クライアントForm_My一覧リスト_MyPainting

      '*** Button ボタン

      AddHandler .btn利用者別推移._MyClick, AddressOf クライアントForm_btn利用者別一覧_Click

      AddHandler .btn事業者別推移._MyClick, AddressOf クライアントForm_btn事業者別一覧_Click
    End With

  End Sub

  '=== Form_btn *****************************************************
  '============================================================================================
  '* 機能       : クライアントＦｏｒ　コントロール　ハンドラ
  '============================================================================================
  Private Sub クライアントForm_btn利用者別一覧_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    ' Both buttons dispatch to the same tab sheet and differ only in the sub-page index, 0 here
    ' and 1 for the office view.
    Run.DispatchPage(en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_推移グラフ, 0, False)

  End Sub

  Private Sub クライアントForm_btn事業者別一覧_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    Run.DispatchPage(en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_推移グラフ, 1, False)

  End Sub

  ''' <summary>
  ''' The handler is detached while reloading so a selection change raised during the reload does
  ''' not re-enter it; clearing mOld_FK_Jigyosyo makes the month change count as a change and forces
  ''' a reload.
  ''' </summary>
  Private Sub クライアントForm_cmb対象年月Click(ByVal sender As Object, ByVal e As System.EventArgs)
    With クライアントForm
      RemoveHandler .cmb対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月Click
      mOld_FK_Jigyosyo = "" '事業所名で判断しているので
      クライアントForm_Myプログラム開始()
      AddHandler .cmb対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月Click
    End With
  End Sub

  '--- サービス種類

  Private Sub addHandler_chkサービス種類()
    ' Must list the same eleven checkboxes as removeHandler_chkサービス種類; an AddHandler without a
    ' matching removal would make each click run the reload twice.
    With クライアントForm
      AddHandler .chk訪問介護.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
      AddHandler .chk訪問入浴.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
      AddHandler .chk訪問看護.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
      AddHandler .chk訪問リハ.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
      AddHandler .chk通所介護.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
      AddHandler .chk通所リハ.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
      AddHandler .chk用具貸与.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
      AddHandler .chk療養管理.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
      AddHandler .chk夜間訪問.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
      AddHandler .chk認知通所.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
      AddHandler .chk定期巡回随時訪問介護看護.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
    End With
  End Sub

  Private Sub removeHandler_chkサービス種類()
    With クライアントForm
      RemoveHandler .chk訪問介護.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
      RemoveHandler .chk訪問入浴.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
      RemoveHandler .chk訪問看護.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
      RemoveHandler .chk訪問リハ.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
      RemoveHandler .chk通所介護.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
      RemoveHandler .chk通所リハ.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
      RemoveHandler .chk用具貸与.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
      RemoveHandler .chk療養管理.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
      RemoveHandler .chk夜間訪問.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
      RemoveHandler .chk認知通所.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
      RemoveHandler .chk定期巡回随時訪問介護看護.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
    End With
  End Sub

  ''' <summary>
  ''' Any checkbox change clears the last-loaded office so the reload below re-queries with the new
  ''' checkbox filter and recomputes the line color.
  ''' </summary>
  Private Sub クライアントForm_chkサービス種類Click(ByVal sender As Object, ByVal e As System.EventArgs)
    '--- リフレッシュ
    '** 全データを使用してデータ集計して表示
    mOld_FK_Jigyosyo = ""
    クライアントForm_Myプログラム開始()

  End Sub

#End Region

  '============================================================================================
  '* 名称       : LoadData
  '* 機能       : データをロードする
  '*            :   利用者別集計_リスト に事業所別の月別単位数を集計する
  '============================================================================================
  Public Sub InvokeLoadData(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
    Dim ado As cAdo = AdoObj_Seq
    Dim sql As String = ""
    Dim sqlds As New cSqlString

    With クライアントForm
      'サービス種類チェックボックス
      Dim chks() As CheckBox = New CheckBox(12) {}
      chks(0) = .chk訪問介護
      chks(1) = .chk訪問入浴
      chks(2) = .chk訪問看護
      chks(3) = .chk訪問リハ
      chks(4) = .chk通所介護
      chks(5) = .chk通所リハ
      chks(6) = .chk用具貸与
      chks(7) = .chk療養管理
      chks(8) = .chk夜間訪問
      chks(9) = .chk認知通所
      chks(10) = .chk定期巡回随時訪問介護看護
      chks(11) = .chk定期巡回随時訪問介護看護
      chks(12) = .chk定期巡回随時訪問介護看護

      '自社提供サービス種類
      Dim 訪問介護_訪問入浴() As Integer = {11, 61, 12, 62, 13, 63, 14, 64, 15, 65, 16, 66, 17, 67, 31, 34, 71, 71, 72, 74, _
                                            73, 75, 76, 76, 77, 77}
      ' Reset on every load so flags from a previously selected office do not carry over.
      m自社提供サービス種類List = New Boolean(100) {}
      Dim addSQL As String = ""
      Dim Is全数表示 As Boolean = True
      ' When no checkbox is checked, every code pair that has an office is included in the query.
      For i As Integer = 0 To chks.Length - 1
        If chks(i).Checked Then
          Is全数表示 = False
          Exit For
        End If
      Next
      For i As Integer = 0 To chks.Length - 1
        ' A pair is skipped entirely when neither of its codes has an office key.
        If "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(訪問介護_訪問入浴(i * 2)) AndAlso _
           "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(訪問介護_訪問入浴(i * 2 + 1)) Then
          Continue For
        End If
        ' Only the pair's first code is flagged; checkBoxサービス種類_有効無効化 reaches the shared checkbox
        ' through that code.
        m自社提供サービス種類List(訪問介護_訪問入浴(i * 2)) = True
        If Is全数表示 OrElse chks(i).Checked Then
          If "" <> addSQL Then
            addSQL &= " Or "
          End If
          ' Each included pair adds two OR terms, each matching the first two digits of the
          ' service code and that code's own office key, e.g. '11' with key(11) Or '61' with
          ' key(61).
          addSQL &= String.Format("(SubString([サービス種類コード], 1, 2) = '{0}' And [FK_サービス提供事業所番号] = '{1}')", _
                                  訪問介護_訪問入浴(i * 2), mCashManager.認証適用後のサービス種類別自社FK_事業所List(訪問介護_訪問入浴(i * 2)))
          addSQL &= String.Format(" Or (SubString([サービス種類コード], 1, 2) = '{0}' And [FK_サービス提供事業所番号] = '{1}')", _
                                  訪問介護_訪問入浴(i * 2 + 1), mCashManager.認証適用後のサービス種類別自社FK_事業所List(訪問介護_訪問入浴(i * 2 + 1)))
        End If
      Next
      ' If no pair qualified, addSQL stays empty and the query gets no service condition at all.
      If "" <> addSQL Then
        addSQL = " And (" & addSQL & ")"
      End If

      ' ed is the selected month, st the first day 11 months earlier; DateSerial rolls negative
      ' months back a year, so month 3 of year Y gives st in month 4 of year Y-1, a twelve-month
      ' span.
      Dim ed As Date = CDate(CType(.cmb対象年月.SelectedItem, cComboData).内部キー)
      Dim st As Date = DateSerial(d日付関係.西暦Y_Int(ed), d日付関係.西暦M_Int(ed) - 11, 1)
      ' Sums the units per user, month and service code; ordering by FK_利用者 lets the loop below
      ' look each user up only when the key changes.
      sql = String.Format("Select [年月],[FK_利用者],[サービス種類コード],Sum([訪通_当月単位数]) As [当月単位数]" & _
                          " From [{0}]" & _
                          " {1}" & _
                          " [年月] between '{3}' And '{4}'" & _
                          " {5}" & _
                          " Group By [FK_利用者], [年月], [サービス種類コード]" & _
                          " Order By [FK_利用者], [年月], [サービス種類コード]", _
            DB_TBL_NAME, _
            mAdo.AdoMakeSqlWhere("", False), _
            mFirstCare_共通情報.Selected事業所Key, _
            d日付関係.西暦YM_Int(st), _
            d日付関係.西暦YM_Int(ed), _
            addSQL)

      利用者別集計_リスト.Clear()

      '--- クエリー
      Dim U As cCashRiyosya
      Dim H As cCashHokensyo
      Dim PK_利用者 As String = ""

      U = Nothing : H = Nothing
      Dim JigyosyoNo_Jno43 As Integer
      Dim dlmtr As Date
      Dim m As Integer
      Dim m通算 As Integer
      Dim id_Step As Integer
      Dim FK_Jigyosyo As String
      Dim JigyosyoName As String

      '### ▽ ADOオブジェクトの取得
      With ado
        .GetRs(sql)
        Do Until .EOF

          ' Rows whose summed units are zero or less are skipped and never create a list entry.
          If 0 < mAdo.Null2Int(.GetInt("当月単位数")) Then

            m = .GetInt("年月")

            ' Rows whose 年月 value is below 200001 are skipped.
            If m >= 200001 Then
              dlmtr = DateSerial(CInt(m / 100), m Mod 100, 1)
              ' Converts year and month to a month count: since the month part is at most 12, m /
              ' 100 rounds down to the year. Example: st in month 4 of Y-1 and a row in month 2 of
              ' Y give id_Step = (Y*12+2) - ((Y-1)*12+4) = 10, the eleventh column.
              m = CInt(m / 100) * 12 + m Mod 100
              m通算 = d日付関係.西暦YM_Int(st)
              m通算 = CInt(m通算 / 100) * 12 + m通算 Mod 100
              '###********************************************************
              id_Step = m - m通算
              ' U is refetched only when FK_利用者 changes, and the loop stays on the same user while
              ' rows repeat that key.
              If PK_利用者 <> .GetString("FK_利用者") Then
                U = mCashManager.Get利用者情報(.GetString("FK_利用者"))
                PK_利用者 = U.PK_Key
              End If

              ' Looked up for the row's own month; rows whose HihoNo comes back empty add nothing.
              H = U.GetHokensyoInf(dlmtr, False, "")
              If "" <> H.HihoNo Then

                ' Code 43 is tried first, or 46 when H.IsYobo is set; the retry below swaps the
                ' two.
                JigyosyoNo_Jno43 = 43
                FK_Jigyosyo = ""
                JigyosyoName = ""
                If H.IsYobo Then JigyosyoNo_Jno43 = 46

                mCashManager.Get_サービス事業所情報_JigyosyoNo(JigyosyoNo_Jno43, H.SiteiJigyosyoNo43_Jno, FK_Jigyosyo, JigyosyoName, False, "", "")

                'サービス事業所が取得できない場合に 逆を試す
                If "" = FK_Jigyosyo Then
                  '条件が逆のJigyosyoNo_Jno43からサービス事業所を取得
                  JigyosyoNo_Jno43 = 46
                  If H.IsYobo Then JigyosyoNo_Jno43 = 43
                  mCashManager.Get_サービス事業所情報_JigyosyoNo(JigyosyoNo_Jno43, H.SiteiJigyosyoNo43_Jno, FK_Jigyosyo, JigyosyoName, False, "", "")
                  If "" = FK_Jigyosyo Then
                    ' If neither code finds an office, a key built from SiteiJigyosyoNo43_Jno plus
                    ' "_0" is used, so the units are still grouped under that key.
                    FK_Jigyosyo = H.SiteiJigyosyoNo43_Jno & "_0"
                  End If

                End If

                ' Adds the row's units into month slot id_Step of the entry for FK_Jigyosyo,
                ' creating the entry on first use.
                c集計リスト_Data.Create(.GetString("サービス種類コード"), FK_Jigyosyo, id_Step, mAdo.Null2Int(.GetInt("当月単位数")), 利用者別集計_リスト)

              End If
            End If
          End If
          ' Advances the recordset before the next EOF test, also on skipped rows.
          .MoveNext() : fc._DoEvents()

          '### △ ADOオブジェクトの取得
        Loop
      End With
    End With

  End Sub

  ''' <summary>
  ''' Turns 利用者別集計_リスト into screen output: monthly totals for the graph, a maximum for its scale,
  ''' month headings, sorted list rows and per-month counts of entries with units.
  ''' </summary>
  Public Overrides Sub InvokeData2Screen()

    '*****************************************************************
    '* 機能      : 画面のフィールドに値をセットする
    '*****************************************************************
    With クライアントForm

      '--------------------------------------------------------------
      '---集計
      Dim list() As Integer = New Integer(11) {}
      Dim list_利用者() As Integer = New Integer(11) {}

      ' list(i) is the month-i total over all entries and list_利用者(i) how many entries have units
      ' in month i, e.g. offices with 100, 0 and 50 in month 2 give list(2) = 150 and list_利用者(2)
      ' = 2.
      For Each val_tok As c集計リスト_Data In 利用者別集計_リスト
        For i As Integer = 0 To 11
          list(i) += val_tok.月別_単位数(i)
          If 0 < val_tok.月別_単位数(i) Then
            list_利用者(i) += 1
          End If
        Next
      Next

      m最高単位数 = 0
      ' The largest monthly total becomes the graph's maximum, assigned to _My最大数値 before drawing.
      For i As Integer = 0 To 11
        If m最高単位数 < list(i) Then
          m最高単位数 = list(i)
        End If
      Next

      '--------------------------------------------------------------
      Dim YYYYMM As Date
      Dim 和暦 As String
      Dim idx基準年月 As Integer
      ' Column i reads the combo item SelectedIndex + 11 - i, so column 11 shows the selected
      ' month and column 0 the item eleven positions after it.
      For i As Integer = 0 To 11
        idx基準年月 = クライアントForm.cmb対象年月.SelectedIndex + 11 - i

        '### ２年分
        If .cmb対象年月.Items.Count - 1 < idx基準年月 Then
          m月別_見出し年月_リスト(i).Text = "---   "
        Else

          YYYYMM = CDate(CType(クライアントForm.cmb対象年月.Items(idx基準年月), cComboData).内部キー)
          和暦 = d日付関係.和暦YM(YYYYMM, False)
          ' The first two characters of the 和暦 text are dropped for the heading.
          m月別_見出し年月_リスト(i).Text = Mid(和暦, 3)
        End If

      Next
      '### サービス種類別 事業所数集計(3事業所/55事業所等) ******************************************
      Dim idx事業所番号 As Integer = -1

      ' Collects distinct service codes in the first zero slots; idx事業所番号 ends as the count minus
      ' one, e.g. codes 11, 11, 13 leave slots 11 and 13 and idx事業所番号 = 1.
      Dim サービス種類_事業所数_リスト() As Integer = New Integer(100) {}
      For Each val_tok As c集計リスト_Data In 利用者別集計_リスト
        For idx_sv As Integer = 0 To サービス種類_事業所数_リスト.Length - 1
          If ToInt(val_tok.サービス種類, False) = サービス種類_事業所数_リスト(idx_sv) Then
            Exit For
          ElseIf 0 = サービス種類_事業所数_リスト(idx_sv) Then
            idx事業所番号 += 1
            サービス種類_事業所数_リスト(idx_sv) = ToInt(val_tok.サービス種類, False)
            Exit For
          End If
        Next
      Next

      Dim 利用者別_単位数(,) As Integer = New Integer(idx事業所番号, 11) {}
      Dim 色() As System.Drawing.Color = New System.Drawing.Color(idx事業所番号) {}
      ' The combined branch runs: a single series in m線種Color whose month values equal the totals
      ' in list.
      If 1 <> 0 Then

        'この場合　全体で集計
        利用者別_単位数 = New Integer(0, 11) {}
        色 = New System.Drawing.Color(0) {}
        色(0) = m線種Color

        For Each val_tok As c集計リスト_Data In 利用者別集計_リスト
          For i As Integer = 0 To 11
            利用者別_単位数(0, i) += val_tok.月別_単位数(i)
          Next
        Next
      Else
        '### 事業所：サービス種類 事業所毎の単位数
        For Each val_tok As c集計リスト_Data In 利用者別集計_リスト
          For idx事業所番号 = 0 To サービス種類_事業所数_リスト.Length - 1
            If ToInt(val_tok.サービス種類, False) = サービス種類_事業所数_リスト(idx事業所番号) Then
              If 11 = サービス種類_事業所数_リスト(idx事業所番号) OrElse _
                 61 = サービス種類_事業所数_リスト(idx事業所番号) Then
                色(idx事業所番号) = .panel色_訪問介護_線色.BackColor
              Else
                色(idx事業所番号) = mサービス種類色_リスト(サービス種類_事業所数_リスト(idx事業所番号)).BackColor
              End If
              For i As Integer = 0 To 11
                利用者別_単位数(idx事業所番号, i) += val_tok.月別_単位数(i)
              Next
              Exit For
            End If
          Next
        Next
      End If

      ' The twelve labels are cleared and passed to Draw折れ線グラフと統計情報 with the series and colors.
      Dim Labels() As Label = New Label(11) {}
      Labels(0) = .Label99
      Labels(1) = .Label100
      Labels(2) = .Label101
      Labels(3) = .Label102
      Labels(4) = .Label103
      Labels(5) = .Label104
      Labels(6) = .Label105
      Labels(7) = .Label106
      Labels(8) = .Label107
      Labels(9) = .Label108
      Labels(10) = .Label109
      Labels(11) = .Label110
      For Each val_ctl As Label In Labels
        val_ctl.Text = ""
      Next

      '### 折り線グラフ******************************************
      .My折れ線グラフ1._My最大数値 = m最高単位数

      Call c統計情報.Draw折れ線グラフと統計情報(.My折れ線グラフ1, 利用者別_単位数, 色, Labels, .panel合計色.BackColor)

      '--- 一覧リスト *************************************************************************************************
      '### ソート
      利用者別集計_リスト.Sort(New cソート_利用者別集計_リスト)
      With .My一覧SelectList1
        .ListClear()
        For Each val_tok As c集計リスト_Data In 利用者別集計_リスト

          '------------------------------------------------------
          'コンボ
          Dim cd As New c一覧ComboData(False, "", "", val_tok.FK_事業所)
          ' Column 0 is the office name cut to 17 characters, drawn at x = 2; its 内部キー is the
          ' office key the paint handler searches for.
          cd._MyAddItem(Mid(val_tok.事業所名, 1, 17), True, Color.Black, 2)
          ' Month columns start at x = 220 and step 60, so the twelfth column sits at 880; each
          ' value is formatted with thousands separators and padded to seven half-width
          ' characters.
          Dim xLeft As Integer = 220
          Dim xWidth As Integer = 60
          For Each val_単位数 As Integer In val_tok.月別_単位数
            '### 数字適用
            cd._MyAddItem(s文字関係.To文字列_半角文字数桁固定(Format(val_単位数, "###,###"), 7, False), True, Color.Black, xLeft)
            xLeft += xWidth
          Next
          .ListAdd(cd)

        Next
        .EndUpdate()
      End With

      '### 選択エリア下部 *******************************************
      Dim lb比率() As Label = New Label(11) {}
      lb比率(0) = .Label86
      lb比率(1) = .Label87
      lb比率(2) = .Label88
      lb比率(3) = .Label89
      lb比率(4) = .Label111

      lb比率(5) = .Label90
      lb比率(6) = .Label91
      lb比率(7) = .Label92
      lb比率(8) = .Label93
      lb比率(9) = .Label94
      lb比率(10) = .Label95
      lb比率(11) = .Label96

      For i As Integer = 0 To lb比率.Length - 1
        lb比率(i).Text = s文字関係.To文字列_半角文字数桁固定(Format(list_利用者(i), "##0"), 3, False) & " 社"
      Next
    End With

  End Sub

#Region "一覧リスト_ｲﾍﾞﾝﾄ"

  ''' <summary>
  ''' Owner-draws each list row: a gradient background, then filled cells in a stripe color for the
  ''' name and for every non-blank month value.
  ''' </summary>
  Private Sub クライアントForm_My一覧リスト_MyPainting(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection)

    IsNoDisp = True

    '表題行(非)
    fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height, クライアントForm.My一覧SelectList1.MyGradSelectList1._My通常_表面暗色, クライアントForm.My一覧SelectList1.MyGradSelectList1._My通常_表面明色)

    Dim mBackColor As System.Drawing.Color = クライアントForm.panel色_奇数行.BackColor
    ' Starts with the odd-row color and switches to the even-row color when the row's key matches
    ' an entry at an even position, e.g. the first sorted entry (index 0) gets the even color and
    ' the second keeps the odd color.
    For tmp_i As Integer = 0 To 利用者別集計_リスト.Count - 1 '本来は検索

      If cd.内部キー = 利用者別集計_リスト(tmp_i).FK_事業所 Then

        If 0 = tmp_i Mod 2 Then
          mBackColor = クライアントForm.panel色_偶数行.BackColor
        End If
      End If
    Next
    '### 事業所名
    Dim ctd As cComboData.ComboTextItem = cd.表示テキスト情報(0)
    ' The name cell is filled with a fixed width of 53 from its text position.
    fc.gグラフィック関係.draw四角形_塗りつぶし(g, ctd.表示位置, 0, 53, sender.Height - 1, mBackColor, mBackColor, 1)
    fc.gグラフィック関係.draw文字列(g, ctd.表示位置, 2, ctd.表示テキスト)

    '### 自社法人
    ctd = cd.表示テキスト情報(1)
    ' Item 1's cell is filled from its position up to item 2's position.
    fc.gグラフィック関係.draw四角形_塗りつぶし(g, ctd.表示位置, 0, cd.表示テキスト情報(2).表示位置, sender.Height - 1, mBackColor, mBackColor, 1)
    fc.gグラフィック関係.draw文字列(g, ctd.表示位置, 2, ctd.表示テキスト)

    '### 単位数
    Dim tmp_W As Integer = cd.表示テキスト情報(3).表示位置 - cd.表示テキスト情報(2).表示位置
    For idx_月 As Integer = 2 To 13
      Dim tmp_td As cComboData.ComboTextItem = cd.表示テキスト情報(idx_月)
      ' Cells whose text trims to empty are left unfilled and undrawn.
      If "" <> Trim(tmp_td.表示テキスト) Then
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, tmp_td.表示位置, 0, tmp_td.表示位置 + tmp_W, sender.Height - 1, mBackColor, mBackColor, 1)
        fc.gグラフィック関係.draw文字列(g, tmp_td.表示位置, 2, tmp_td.表示テキスト)
      End If
    Next

  End Sub


#End Region

  '============================================================================================
  '* 機能       : 利用者パネルの表示              
  '============================================================================================
  Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)

    ' Looks up the office by key and hands it to m利用者パネル情報 with the name and kana labels; the
    ' remaining slots get Nothing.
    Dim 事業所24 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(PK_Key)
    With クライアントForm
      m利用者パネル情報.Set利用者パネル情報_事業所情報(事業所24, .lbl名称ふりがな, .lbl名称, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
    End With
  End Sub

#Region "カテゴリ別共通一覧リスト"

  ''' <summary>
  ''' Runs the base refresh first, then this screen's notification.
  ''' </summary>
  Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
    MyBase.bcカテゴリ別共通リスト_Refresh()
    Notifyカテゴリ別共通リスト_Refresh()
  End Sub

  ''' <summary>
  ''' mIs画面切替え直前 is True only while the base Clicking logic runs.
  ''' </summary>
  Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
    mIs画面切替え直前 = True
    MyBase.カテゴリ別共通リスト_Clicking(isCancel)
    mIs画面切替え直前 = False
  End Sub

  ''' <summary>
  ''' An empty key is ignored. Otherwise the selection changes, and the reload also resets which
  ''' checkboxes are enabled; if the key equals the one already loaded, no reload happens and the
  ''' flag stays set until the next one.
  ''' </summary>
  Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Jigyosyo As String)

    If "" = PK_Jigyosyo Then
      Exit Sub
    End If

    mIsリフレッシュ_chkサービス種類 = True

    mFirstCare_共通情報.Selected事業所Key = PK_Jigyosyo
    クライアントForm_Myプログラム開始()
  End Sub

#End Region

#Region "Iconサービス種類"

  ''' <summary>
  ''' Creates seventeen hidden image buttons, one per entry in idボタン, inside baseサービス種類別プロパティ and
  ''' registers each under its service code.
  ''' </summary>
  Private Sub initIconサービス種類()

    Dim i As Integer

    Dim imgウインドウ_通常() As Image = New Image(16) {}
    imgウインドウ_通常(0) = My.Resources.Resources.アイコン_サービス事業所_43_通常
    imgウインドウ_通常(1) = My.Resources.Resources.アイコン_サービス事業所_46_通常
    imgウインドウ_通常(2) = My.Resources.Resources.アイコン_サービス事業所_11_通常
    imgウインドウ_通常(3) = My.Resources.Resources.アイコン_サービス事業所_12_通常
    imgウインドウ_通常(4) = My.Resources.Resources.アイコン_サービス事業所_13_通常
    imgウインドウ_通常(5) = My.Resources.Resources.アイコン_サービス事業所_14_通常
    imgウインドウ_通常(6) = My.Resources.Resources.アイコン_サービス事業所_15_通常
    imgウインドウ_通常(7) = My.Resources.Resources.アイコン_サービス事業所_16_通常
    imgウインドウ_通常(8) = My.Resources.Resources.アイコン_サービス事業所_17_通常
    imgウインドウ_通常(9) = My.Resources.Resources.アイコン_サービス事業所_21_通常
    imgウインドウ_通常(10) = My.Resources.Resources.アイコン_サービス事業所_22_通常
    imgウインドウ_通常(11) = My.Resources.Resources.アイコン_サービス事業所_23_通常
    imgウインドウ_通常(12) = My.Resources.Resources.アイコン_サービス事業所_38_通常
    imgウインドウ_通常(13) = My.Resources.Resources.アイコン_サービス事業所_31_通常
    imgウインドウ_通常(14) = My.Resources.Resources.アイコン_サービス事業所_71_通常
    imgウインドウ_通常(15) = My.Resources.Resources.アイコン_サービス事業所_72_通常
    imgウインドウ_通常(16) = My.Resources.Resources.アイコン_サービス事業所_73_通常

    Dim imgウインドウMO() As Image = New Image(16) {}
    imgウインドウMO(0) = My.Resources.Resources.アイコン_サービス事業所_43_MO
    imgウインドウMO(1) = My.Resources.Resources.アイコン_サービス事業所_46_MO
    imgウインドウMO(2) = My.Resources.Resources.アイコン_サービス事業所_11_MO
    imgウインドウMO(3) = My.Resources.Resources.アイコン_サービス事業所_12_MO
    imgウインドウMO(4) = My.Resources.Resources.アイコン_サービス事業所_13_MO
    imgウインドウMO(5) = My.Resources.Resources.アイコン_サービス事業所_14_MO
    imgウインドウMO(6) = My.Resources.Resources.アイコン_サービス事業所_15_MO
    imgウインドウMO(7) = My.Resources.Resources.アイコン_サービス事業所_16_MO
    imgウインドウMO(8) = My.Resources.Resources.アイコン_サービス事業所_17_MO
    imgウインドウMO(9) = My.Resources.Resources.アイコン_サービス事業所_21_MO
    imgウインドウMO(10) = My.Resources.Resources.アイコン_サービス事業所_22_MO
    imgウインドウMO(11) = My.Resources.Resources.アイコン_サービス事業所_23_MO
    imgウインドウMO(12) = My.Resources.Resources.アイコン_サービス事業所_38_MO
    imgウインドウMO(13) = My.Resources.Resources.アイコン_サービス事業所_31_MO
    imgウインドウMO(14) = My.Resources.Resources.アイコン_サービス事業所_71_MO
    imgウインドウMO(15) = My.Resources.Resources.アイコン_サービス事業所_72_MO
    imgウインドウMO(16) = My.Resources.Resources.アイコン_サービス事業所_73_MO

    Dim imgウインドウMO_選択_子() As Image = New Image(16) {}
    imgウインドウMO_選択_子(0) = My.Resources.Resources.アイコン_サービス事業所_43_選択
    imgウインドウMO_選択_子(1) = My.Resources.Resources.アイコン_サービス事業所_46_選択
    imgウインドウMO_選択_子(2) = My.Resources.Resources.アイコン_サービス事業所_11_選択
    imgウインドウMO_選択_子(3) = My.Resources.Resources.アイコン_サービス事業所_12_選択
    imgウインドウMO_選択_子(4) = My.Resources.Resources.アイコン_サービス事業所_13_選択
    imgウインドウMO_選択_子(5) = My.Resources.Resources.アイコン_サービス事業所_14_選択
    imgウインドウMO_選択_子(6) = My.Resources.Resources.アイコン_サービス事業所_15_選択
    imgウインドウMO_選択_子(7) = My.Resources.Resources.アイコン_サービス事業所_16_選択
    imgウインドウMO_選択_子(8) = My.Resources.Resources.アイコン_サービス事業所_17_選択
    imgウインドウMO_選択_子(9) = My.Resources.Resources.アイコン_サービス事業所_21_選択
    imgウインドウMO_選択_子(10) = My.Resources.Resources.アイコン_サービス事業所_22_選択
    imgウインドウMO_選択_子(11) = My.Resources.Resources.アイコン_サービス事業所_23_選択
    imgウインドウMO_選択_子(12) = My.Resources.Resources.アイコン_サービス事業所_38_選択
    imgウインドウMO_選択_子(13) = My.Resources.Resources.アイコン_サービス事業所_31_選択
    imgウインドウMO_選択_子(14) = My.Resources.Resources.アイコン_サービス事業所_71_選択
    imgウインドウMO_選択_子(15) = My.Resources.Resources.アイコン_サービス事業所_72_選択
    imgウインドウMO_選択_子(16) = My.Resources.Resources.アイコン_サービス事業所_73_選択

    Dim idボタン() As String = New String(16) {}
    idボタン(0) = "Iconサービス種類43"
    idボタン(1) = "Iconサービス種類46"
    idボタン(2) = "Iconサービス種類11"
    idボタン(3) = "Iconサービス種類12"
    idボタン(4) = "Iconサービス種類13"
    idボタン(5) = "Iconサービス種類14"
    idボタン(6) = "Iconサービス種類15"
    idボタン(7) = "Iconサービス種類16"
    idボタン(8) = "Iconサービス種類17"
    idボタン(9) = "Iconサービス種類21"
    idボタン(10) = "Iconサービス種類22"
    idボタン(11) = "Iconサービス種類23"
    idボタン(12) = "Iconサービス種類38"
    idボタン(13) = "Iconサービス種類31"
    idボタン(14) = "Iconサービス種類71"
    idボタン(15) = "Iconサービス種類72"
    idボタン(16) = "Iconサービス種類73"

    Dim x_left As Integer = 385
    Dim x_Width As Integer = 47
    For i = 0 To imgウインドウ_通常.Length - 1

      Dim btn As New MyImageボタン
      With btn

        クライアントForm.baseサービス種類別プロパティ.Controls.Add(btn)

        ' The code is the last two characters of the button name, e.g. "Iconサービス種類43" gives 43.
        Dim ndx As Integer = ToInt(Mid(idボタン(i), Len(idボタン(i)) - 1), False)

        mIconサービス種類コントロールリスト(ndx) = btn
        ' Extra slots point at the same button: 11 to 17 also at 61 to 67, 21 to 23 at 24 to 26,
        ' 31 at 34, 38 at 39, 72 at 74 and 73 at 75.
        If 11 <= ndx And ndx <= 17 Then
          mIconサービス種類コントロールリスト(50 + ndx) = btn
        ElseIf 21 <= ndx And ndx <= 23 Then
          mIconサービス種類コントロールリスト(3 + ndx) = btn
        ElseIf 31 = ndx Then
          mIconサービス種類コントロールリスト(34) = btn
        ElseIf 38 = ndx Then
          mIconサービス種類コントロールリスト(39) = btn
        ElseIf 72 = ndx Then
          mIconサービス種類コントロールリスト(74) = btn
        ElseIf 73 = ndx Then
          mIconサービス種類コントロールリスト(75) = btn
        End If

        ' Buttons start hidden; all four image states below use the normal image.
        .Visible = False

        .Name = idボタン(i)
        ._Myボタンタイプ = en.ButtonType.コマンド_ボタン動作

        '通常
        ._Myイメージ_通常 = imgウインドウ_通常(i)
        'フォーカス
        ._Myイメージ_フォーカス = imgウインドウ_通常(i)
        'クリック
        ._Myイメージ_クリック = imgウインドウ_通常(i)
        '選択
        ._Myイメージ_選択 = imgウインドウ_通常(i)

        .Width = 60
        .Height = 20
        .Refresh()
        .BringToFront()

        ' Each button's click goes to クライアントForm_Clickサービス種類ボタン.
        AddHandler btn._MyClick, AddressOf クライアントForm_Clickサービス種類ボタン

      End With
    Next

  End Sub

  Private Sub ShowIconサービス種類()
  End Sub

  Private Sub クライアントForm_Clickサービス種類ボタン(ByVal sender As Object, ByVal e As System.EventArgs)

  End Sub

#End Region

  '============================================================================================
  '* 機能       : 右ペインに出す一覧リスト番号
  '============================================================================================
  Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
    ' This screen shows no list in the right pane.
    Return en.XXリスト表示.リスト表示なし
  End Function

#Region " Variables --------------------------------------------------------------------------"

  ''' <summary>
  ''' Table named in the FROM clause of InvokeLoadData's query.
  ''' </summary>
  Public Const DB_TBL_NAME As String = "T_実績管理_単位数管理"

  Private mFindStr As String = "[FK_利用者] = '{0}'"
  Private mKey1 As String = ""
  Private mKey2 As String = ""
  Private mKey3 As String = ""
  Private mKey4 As String = ""
  Private mOrderStr As String = ""
  ''' <summary>
  ''' Key of the office whose data was last loaded; empty forces the next クライアントForm_Myプログラム開始 to
  ''' reload.
  ''' </summary>
  Private mOld_FK_Jigyosyo As String

  ''' <summary>
  ''' Twelve month heading labels in column order, filled by initControls.
  ''' </summary>
  Private m月別_見出し年月_リスト As New List(Of System.Windows.Forms.Label)
  ''' <summary>
  ''' Indexed by service code (0 to 100), with Nothing in unused slots and paired codes sharing a
  ''' panel.
  ''' </summary>
  Private mサービス種類色_リスト As New List(Of System.Windows.Forms.Panel)

  ''' <summary>
  ''' Largest monthly total from the last InvokeData2Screen, used as the graph maximum.
  ''' </summary>
  Private m最高単位数 As Integer
  Private m自社提供サービス種類List() As Boolean 'チェックボックス生成に使用
  ''' <summary>
  ''' When True, the next reload resets which service checkboxes are enabled and clears it.
  ''' </summary>
  Private mIsリフレッシュ_chkサービス種類 As Boolean

  ''' <summary>
  ''' Line color picked from the checked boxes before each reload and used for the single graph
  ''' series.
  ''' </summary>
  Private m線種Color As System.Drawing.Color
  ''' <summary>
  ''' One entry per office key with twelve monthly unit sums; cleared at each load and sorted by
  ''' kana for display.
  ''' </summary>
  Private 利用者別集計_リスト As New List(Of c集計リスト_Data)

  Private mIs画面切替え直前 As Boolean = False

  ''' <summary>
  ''' Slots 0 to 99 indexed by service code; several codes may point at the same button.
  ''' </summary>
  Private mIconサービス種類コントロールリスト() As MyImageボタン = New MyImageボタン(99) {}

  ''' <summary>
  ''' Shared, so every instance and the nested Create read the same value.
  ''' </summary>
  Private Shared m自社_FK_支援事業所 As String = ""

  ''' <summary>
  ''' Per-office accumulator: twelve month slots with index 0 for the start month of the range.
  ''' </summary>
  Private Class c集計リスト_Data
    Public サービス種類 As String
    Public FK_事業所 As String
    Public 事業所名 As String
    Public 事業所かな As String
    Public 月別_単位数() As Integer = New Integer(11) {}

    ''' <summary>
    ''' Merges by FK_事業所 only: a matching entry just gains units in the given month, e.g. two rows
    ''' for the same office in month 3 with 100 and 50 leave slot 3 at 150. The first row's サービス種類
    ''' is the one kept.
    ''' </summary>
    Public Shared Function Create(ByVal iサービス種類 As String, ByVal iFK_事業所 As String, ByVal i月別Idx As Integer, ByVal i単位数 As Integer, ByVal io集計リスト As List(Of c集計リスト_Data)) As c集計リスト_Data

      Dim tmp As c集計リスト_Data

      For Each tmp In io集計リスト
        With tmp
          If iFK_事業所 = .FK_事業所 Then
            .月別_単位数(i月別Idx) += i単位数
            Return tmp
          End If
        End With
      Next
      tmp = New c集計リスト_Data
      With tmp
        .サービス種類 = iサービス種類
        .FK_事業所 = iFK_事業所

        .月別_単位数(i月別Idx) = i単位数

        ' Name and kana come from the office cache at creation; later rows for the same office do
        ' not reread them.
        Dim U As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(iFK_事業所)
        .事業所名 = U.名称
        .事業所かな = U.名称_フリガナ

        ' The own office gets "ｱ " in front of its kana, which changes its position in the kana
        ' sort.
        If m自社_FK_支援事業所 = .FK_事業所 Then
          .事業所かな = "ｱ " & .事業所かな
        End If

      End With

      io集計リスト.Add(tmp)
      Return tmp
    End Function

  End Class

  ''' <summary>
  ''' Orders entries by 事業所かな for the list display.
  ''' </summary>
  Private Class cソート_利用者別集計_リスト
    Implements System.Collections.Generic.IComparer(Of c集計リスト_Data)

    Public Function Compare(ByVal x As c集計リスト_Data, ByVal y As c集計リスト_Data) As Integer _
              Implements System.Collections.Generic.IComparer(Of c集計リスト_Data).Compare

      ' Equal kana keys return 0, and since List.Sort is not stable such entries may appear in any
      ' order.
      If x.事業所かな < y.事業所かな Then
        Return -1
      ElseIf x.事業所かな > y.事業所かな Then
        Return 1
      Else
        Return 0
      End If

    End Function

  End Class

#End Region

End Class
