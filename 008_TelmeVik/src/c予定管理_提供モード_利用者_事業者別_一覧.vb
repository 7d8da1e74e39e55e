''' <summary>
''' Builds and shows a monthly list of users' planned service units for the selected base month. It
''' reads monthly plan rows joined with their unit-count rows and keeps only rows that pass
''' insurance-card, own-provider and unit-count checks, merging them into m一覧表示_データリスト. It then adds
''' a placeholder entry for each valid user who got no row, sorts the list and hands it to the base
''' class. The base class filters it through Is条件_一致 and draws each row through Display1行分, which
''' depends on 行Index being renumbered by Renew表示用リストBy条件一致. Ticking a row's checkbox writes プラン受取
''' back to the unit table under a database lock.
''' </summary>
Public Class c予定管理_提供モード_利用者_事業者別_一覧
  Inherits c一覧表示_基本クラス
  ''' <summary>
  ''' Taken from Run.PageNo in the constructor; s_Make一覧データリスト fills the provider and service
  ''' columns only when this is not 利用者別一覧.
  ''' </summary>
  Public 予定一覧画面ID As My予定管理_提供モード_一覧PageButton.enum予定管理_一覧画面
  Private mクライアントForm As f予定管理_提供モード_利用者_事業者別_一覧
  Private m利用者別一覧, m利用者_事業者別一覧, m事業者_利用者別一覧 As MyButton
  Private mBtn利用提供票確定_印刷 As Button     '利用者・事業者別用
  Private mLst利用者一覧 As My一覧SelectList
  Private mSave内部キー As String = ""

  ''' <summary>
  ''' Reset by clearTotal at the start of every Renew表示用リストBy条件一致 and summed by addTotal.
  ''' </summary>
  Private mTotal利用単位数, mTotal給付単位数, mTotal自費単位数, mTotal保険負担額, mTotal公費負担額, mTotal利用者負担額 As Integer 'Totalラベル用
  Private mLblTotal利用単位数, mLblTotal給付単位数, mLblTotal自費単位数, mLblTotal保険負担額, mLblTotal公費負担額, mLblTotal利用者負担額 As Label

  ''' <summary>
  ''' Mirrors the checkbox; while True, Is条件_一致 drops entries whose 表示用_実施チェック is already set.
  ''' </summary>
  Private mIsオプション_提供票未受取 As Boolean

  Private RiyosyaList() As cCashRiyosya

  '## 画面クラス
  Private m画面_SelectList As My一覧SelectList
  Private m画面_担当者combo, m画面_基準年月combo, m画面_事業所情報combo As ComboBox
  Private m画面_よみSelect As MySelectYomi
  Private m画面_無効Check As CheckBox
  Private m画面_居宅ボタン, m画面_予防ボタン As MyButton
  Private m画面_lbl表示件数 As Label
  Private m画面_支援事業者combo As ComboBox

  ''' <summary>
  ''' Month for which SetData1行分 last rebuilt its helper data; it starts as the default Date, so the
  ''' first call rebuilds unless Option基準年月 is also that default.
  ''' </summary>
  Private mOld_Option基準年月 As Date
  ''' <summary>
  ''' Rebuilt from empty on every load; create一覧表示_データリスト searches it for merges before it is sorted
  ''' and published as 一覧データリスト.
  ''' </summary>
  Private m一覧表示_データリスト As List(Of c一覧表示_データクラス)
  Private m一覧_補助情報リスト As Dictionary(Of String, c一覧_補助情報)


  Public ReadOnly Property クライアントForm() As f予定管理_提供モード_利用者_事業者別_一覧
    Get
      ' The form is created lazily on first access, and 画面_基準年月 is set to the first day of the
      ' shared selected month before that. m画面_支援事業者combo is bound to cmb担当者 while m画面_担当者combo
      ' stays Nothing, and both list fields point to the same control.
      If mクライアントForm Is Nothing Then
        画面_基準年月 = fc.d日付関係.西暦YM_Int2Date月初(mFirstCare_共通情報.Selected基準年月)
        mクライアントForm = New f予定管理_提供モード_利用者_事業者別_一覧
        With mクライアントForm
          m画面_SelectList = .My一覧SelectList1
          m画面_支援事業者combo = .cmb担当者
          m画面_基準年月combo = .cmb対象年月
          m画面_事業所情報combo = Nothing
          m画面_よみSelect = .MySelectYomi1
          m画面_居宅ボタン = .MyBtn居宅
          m画面_予防ボタン = .MyBtn予防
          m画面_lbl表示件数 = .lbl表示件数

          mLst利用者一覧 = .My一覧SelectList1

          mLst利用者一覧._CheckBox_X = 618
          mLst利用者一覧._CreateCheckBox()
        End With
      End If
      Return mクライアントForm
    End Get
  End Property
  Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
    Get
      Return False
    End Get
  End Property
  Public Overrides Sub 初期状態_コントロール全有効化(ByVal isEnable As Boolean _
                                        , Optional ByVal i無視するコントロールリスト() As Control = Nothing)
    ' Always passes the three page buttons as the controls to leave alone, whatever list the
    ' caller gave.
    Call MyBase.初期状態_コントロール全有効化(isEnable, New Control() {m利用者別一覧, m利用者_事業者別一覧, m事業者_利用者別一覧})
  End Sub
  Public Overrides Sub クライアントForm_Nothing()
    ' The next read of クライアントForm then builds a new form and rebinds every screen field.
    mクライアントForm = Nothing
  End Sub
  Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
    Return クライアントForm
  End Function
  Public Overrides ReadOnly Property 画面_SelectList() As My一覧SelectList
    Get
      Return m画面_SelectList
    End Get
  End Property
  Public Overrides ReadOnly Property 画面_担当者combo() As System.Windows.Forms.ComboBox
    Get
      Return m画面_担当者combo
    End Get
  End Property
  Public Overrides ReadOnly Property 画面_基準年月combo() As System.Windows.Forms.ComboBox
    Get
      Return m画面_基準年月combo
    End Get
  End Property
  Public Overrides ReadOnly Property 画面_事業所情報combo() As System.Windows.Forms.ComboBox
    Get
      Return m画面_事業所情報combo
    End Get
  End Property
  Public Overrides ReadOnly Property 画面_よみSelect() As MySelectYomi
    Get
      Return m画面_よみSelect
    End Get
  End Property
  Public Overrides ReadOnly Property 画面_無効Check() As System.Windows.Forms.CheckBox
    Get
      Return m画面_無効Check
    End Get
  End Property
  Public Overrides ReadOnly Property 画面_居宅ボタン() As MyButton
    Get
      Return m画面_居宅ボタン
    End Get
  End Property
  Public Overrides ReadOnly Property 画面_予防ボタン() As MyButton
    Get
      Return m画面_予防ボタン
    End Get
  End Property
  Public Overrides ReadOnly Property 画面_lbl表示件数() As System.Windows.Forms.Label
    Get
      Return m画面_lbl表示件数
    End Get
  End Property
  Public Overrides ReadOnly Property 画面_Myサービス種類Button() As Myサービス種類ボタン
    Get
      ' Unlike the other screen properties, this one goes through クライアントForm, so it creates the
      ' form if none exists yet.
      Return クライアントForm.Myサービス種類ボタン1
    End Get
  End Property
  Public Overrides ReadOnly Property 画面_支援事業者combo() As System.Windows.Forms.ComboBox
    Get
      Return m画面_支援事業者combo
    End Get
  End Property

  Public Sub New()
    MyBase.New()
    If fc.Isサービス提供モード Then
      ' In service provision mode only pages 0 and 1 are reachable; for example a PageNo of 2
      ' becomes 0 before the enum cast.
      If 1 < Run.PageNo Then Run.PageNo = 0
    End If
    予定一覧画面ID = CType(Run.PageNo, My予定管理_提供モード_一覧PageButton.enum予定管理_一覧画面)

    ' This first read of クライアントForm creates the form and binds the screen fields used below.
    Run.クライアントForm = クライアントForm
    Run.クライアントFormLoadCompeted = True     'ロードされた
    ' The Catch only shows the error, so the saved cursor is restored after the Try in every case.
    Dim oldCursor As System.Windows.Forms.Cursor = クライアントForm.Cursor
    Try
      クライアントForm.Cursor = Cursors.WaitCursor

      'クライアントから呼ばれるイベント
      '** イベントセット **
      AddHandler mLst利用者一覧._MyCheckBoxClick, AddressOf クライアントForm_一覧リストCheckBoxClick
      AddHandler クライアントForm.chk提供票未受取のみ.CheckedChanged, AddressOf クライアントForm_chk提供票未受取Click



      Call Make初期データリスト(mCashManager.mRiyosya)      '基本クエリ

    Catch ex As Exception
      MsgBox("予定管理 一覧 でエラー - " & ex.Message & vbCr & ex.StackTrace)
#If DEBUG Then
      Stop
#End If
    End Try
    クライアントForm.Cursor = oldCursor
  End Sub

  Public Overrides Sub 一覧表示データ_読み直し()
    ' A reload runs the same full query-and-merge build as the constructor.
    Call Make初期データリスト(Nothing)
  End Sub

  ''' <summary>
  ''' Finds an entry for the user, treating an empty provider or service type as matching anything;
  ''' service types are compared as integers. When nothing matches, the function returns a new blank
  ''' entry that is not yet in the list, and callers detect this by its empty keys.
  ''' </summary>
  Private Function create一覧表示_データリスト(ByVal iFK_利用者 As String, ByVal iFK_事業者 As String, ByVal iサービス種類 As String) As c一覧表示_データクラス
    For Each d In m一覧表示_データリスト
      If d.内部キー_FK_利用者 <> iFK_利用者 Then Continue For
      If "" <> iFK_事業者 AndAlso iFK_事業者 <> d.内部キー_FK_事業者 Then Continue For
      If "" <> iサービス種類 AndAlso fc.ToInt(d.表示用_サービス種類, False) <> fc.ToInt(iサービス種類, False) Then Continue For

      Return d
    Next

    Return New c一覧表示_データクラス
  End Function

  ''' <summary>
  ''' Rebuilds the support-provider combo from the 表示用_FK_支援事業所 values in the published list. The
  ''' first item is the all-providers entry with an empty key. Each provider name comes from
  ''' GetKobetuMeisyo(43), falling back to 46 when that is empty.
  ''' </summary>
  Private Sub makeCombo支援事業所()
    Dim Sstr As New cSqlString
    For Each ld As c一覧表示_データクラス In Me.一覧データリスト
      If ld Is Nothing OrElse "" = ld.表示用_FK_支援事業所 Then Continue For

      Sstr.Add(ld.表示用_FK_支援事業所, True, "", ",", "")
    Next

    With 画面_支援事業者combo
      Dim nowSelect As New cComboData("", "")
      Dim c As cComboData
      Dim xJig As cCashJigyosyo
      Dim str事業所名 As String
      If .SelectedItem IsNot Nothing Then nowSelect = CType(.SelectedItem, cComboData)
      With .Items
        .Clear()
        .Add(New cComboData("(全支援事業者)", ""))
        For Each s In Sstr.List
          xJig = mCashManager.Get_サービス事業所情報_PK_Key(s)
          str事業所名 = xJig.GetKobetuMeisyo(43)
          If "" = str事業所名 Then str事業所名 = xJig.GetKobetuMeisyo(46)

          c = New cComboData(str事業所名, s)
          .Add(c)
          ' Carries the previous selection over to the rebuilt item that has the same key.
          If c.内部キー = nowSelect.内部キー Then nowSelect = c
        Next
      End With   'Itemsの終わり

      ' An empty previous key, including when nothing was selected, selects the all-providers
      ' entry.
      If "" = nowSelect.内部キー Then
        .SelectedIndex = 0
      Else
        .SelectedItem = nowSelect
      End If
    End With
  End Sub


  Public Overrides Sub Make初期データリスト(ByVal LoadList() As Object)
    Call s_Make一覧データリスト(LoadList)
  End Sub
  ''' <summary>
  ''' Builds the list in two passes: first from the query rows, then by adding users that have no
  ''' rows. It sorts the result, publishes it to the base class and, in provision mode, refreshes
  ''' the provider combo.
  ''' </summary>
  Private Sub s_Make一覧データリスト(ByVal LoadList() As Object)
    m一覧表示_データリスト = New List(Of c一覧表示_データクラス)

    Dim RiyosyaAdo As cAdo
    ' Starts at -1 and is incremented before use, so the first new entry gets 行Index 0.
    Dim Active月Adr As Integer = -1


    RiyosyaAdo = fc.AdoObj_Seq
    Dim sql0 As String
    sql0 = "Select M.*, K.*, K.[更新キー] As [計画単位数TBL_更新キー], M.[FK_利用者] As [利用者], M.[レコード更新情報] As [最新更新日時] "
    Dim sql3 As String = ""

    Dim slq As String
    ' Placeholders: {0} monthly table, {1} generated filter, {2} base month as an integer, {3}
    ' unit table. Deleted unit rows are excluded inside the join condition, so the month row still
    ' comes back with null unit columns, which Null2Int turns into 0.
    slq = sql0 & sql3 & " From {0} M Left Outer Join {3} K On K.[レコード削除情報] Is Null And K.[年月] = [ケアプラン_対象年月] And K.[FK_利用者] = M.[FK_利用者] {1} M.[ケアプラン_状態] <> '試算' And [ケアプラン_対象年月] = '{2}' Order By M.[FK_利用者]"

    Dim sSql As String = String.Format(slq, "T_予定管理_月単位情報", mAdo.AdoMakeSqlWhere("M", False), fc.d日付関係.西暦YM_Int(Me.Option基準年月), "T_予定管理_単位数管理")

    With RiyosyaAdo
      .GetRs(sSql)
      Dim kI As cCashRiyosya
      Dim hI As cCashHokensyo


      Dim SelRet As c一覧表示_データクラス
      Dim SeljI As cCashJigyosyo
      Dim P事業所番号, P事業所名称 As String
      Dim p表示階層 As Integer
      Dim Pname As String

      Do While .EOF = False
        kI = mCashManager.Get利用者情報(.GetString("利用者"))
        hI = kI.GetHokensyoInf(Me.Option基準年月, False, "")
        ' Rows are dropped when the user's card for the month has no HihoNo or IsTajigyosyo is
        ' False.
        If "" = hI.HihoNo OrElse hI.IsTajigyosyo = False Then
          .MoveNext()
          Continue Do
        End If

        If mCashManager.Get自社情報().Is自社_サービス提供事業所(fc.ToInt(.GetString("サービス種類コード"), False), .GetString("FK_サービス提供事業所番号")) = False Then
          .MoveNext()
          Continue Do
        End If
        ' Rows with service type code 99 are kept even with zero units; any other code with a zero
        ' or null 訪通_当月単位数 is skipped.
        If 99 <> fc.ToInt(.GetString("サービス種類コード"), False) Then
          If 0 = mAdo.Null2Int(.GetInt("訪通_当月単位数")) Then
            System.Diagnostics.Debug.Print("当月単位数=0：" & kI.simei & " " & kI.PK_Key)
            .MoveNext()
            Continue Do
          End If
        End If


        ' Is新規 is True only for the blank entry returned when nothing matched; a matched entry is
        ' updated in place, so a later row for the same key overwrites its fields.
        SelRet = create一覧表示_データリスト(.GetString("利用者"), .GetString("FK_サービス提供事業所番号"), .GetString("サービス種類コード"))
        Dim Is新規 As Boolean = ("" = SelRet.内部キー_FK_事業者 AndAlso "" = SelRet.内部キー_FK_利用者)
        If Is新規 Then
          Active月Adr += 1

          SelRet.行Index = Active月Adr
        End If

        SelRet.Is他事業所 = hI.IsTajigyosyo
        SelRet.内部キー_FK_利用者 = kI.PK_Key
        SelRet.表示用_プラン状態 = .GetString("ケアプラン_状態")
        SelRet.表示用_更新日時 = .GetDate("最新更新日時")

        SelRet.表示用_利用単位数 = mAdo.Null2Int(.GetInt("訪通_当月単位数"))
        SelRet.表示用_給付単位数 = mAdo.Null2Int(.GetInt("訪通_保険対象_当月単位数"))
        SelRet.表示用_制限給付単位数 = SelRet.表示用_給付単位数
        SelRet.表示用_自費単位数 = mAdo.Null2Int(.GetInt("自費分振分け単位数"))

        SelRet.表示用_保険負担額 = mAdo.Null2Int(.GetInt("訪通_保険負担分_金額"))
        SelRet.表示用_公費負担額 = mAdo.Null2Int(.GetInt("訪通_公費負担分_金額"))
        ' A negative user burden is shown as 0; for example -150 becomes 0.
        SelRet.表示用_利用者負担額 = Math.Max(0, mAdo.Null2Int(.GetInt("訪通_利用者負担分_金額")))
        SelRet.一覧表示用_担当者ID = .GetString("ケアプラン_担当者コード")

        データセット_キャッシュ利用者(kI, SelRet)

        SeljI = Nothing
        If Me.予定一覧画面ID = My予定管理_提供モード_一覧PageButton.enum予定管理_一覧画面.利用者別一覧 Then
          SelRet.よみ = kI.KanaSei & " " & kI.KanaMei

        Else
          SelRet.表示用_サービス種類 = fc.ToInt(.GetString("サービス種類コード"), False)
          p表示階層 = 43
          P事業所番号 = "" : P事業所名称 = ""
          ' Level 46 is used when the service type counts as a prevention type, otherwise 43, and
          ' the provider is found from the card's SiteiJigyosyoNo43_Jno.
          If c請求_基本.Is予防サービス種類(fc.ToInt(SelRet.表示用_サービス種類, False)) Then p表示階層 = 46
          mCashManager.Get_サービス事業所情報_JigyosyoNo(p表示階層, hI.SiteiJigyosyoNo43_Jno, P事業所番号, P事業所名称, False, "", "")
          SeljI = mCashManager.Get_サービス事業所情報_PK_Key(P事業所番号)
          ' Each name part is padded with eight spaces and cut to ten characters, so for example
          ' ヤマダ becomes ヤマダ plus seven spaces and the fields line up before the service type and
          ' the provider kana.
          SelRet.よみ = Mid(kI.KanaSei & "        ", 1, 10) & " " & Mid(kI.KanaMei & "        ", 1, 10) & "_" & SelRet.表示用_サービス種類 & "_" & SeljI.名称_フリガナ

          SelRet.内部キー_FK_事業者 = SeljI.PK_サービス事業者
          SelRet.表示用_事業所番号 = SeljI.事業所番号
          SelRet.表示用_事業所名 = SeljI.GetKobetuMeisyo(p表示階層)
          SelRet.表示用_実施チェック = .GetBoolean("プラン受取")
          SelRet.内部キー_実績単位数TBL_更新キー = .GetString("計画単位数TBL_更新キー")
        End If

        ' Matched entries are already in the list, so only new ones are appended.
        If Is新規 Then m一覧表示_データリスト.Add(SelRet)

        .MoveNext()
      Loop

      ' Second pass: every valid user whose card has IsTajigyosyo and who has no entry yet gets a
      ' placeholder entry. A placeholder has no service type, so it is drawn as the
      ' no-data-this-month row.
      For Each kI In mCashManager.mRiyosya
        If kI Is Nothing Then Continue For
        If kI.IsYuko = False Then Continue For

        hI = kI.GetHokensyoInf(Me.Option基準年月, False, "")
        If hI.IsTajigyosyo = False Then Continue For
        ' Users with no HihoNo are skipped only if they have medical coverage that month.
        If "" = hI.HihoNo AndAlso kI.is医療あり(Me.Option基準年月) Then Continue For     '指定くくりがなくて医療費の人

        ' This provider filter applies only to the placeholder pass, not to the query rows above.
        If 画面_支援事業者combo.SelectedItem IsNot Nothing AndAlso "" <> CType(画面_支援事業者combo.SelectedItem, cComboData).内部キー Then
          If CType(画面_支援事業者combo.SelectedItem, cComboData).内部キー <> hI.SiteiJigyosyoNo43_Jno Then Continue For
        End If
        '居宅/予防切り替えを考慮する場合は、ここに「サービス種類」を加味する

        SelRet = create一覧表示_データリスト(kI.PK_Key, "", "")
        If "" = SelRet.内部キー_FK_利用者 Then
          SelRet.利用者キャッシュデータ = kI
          SelRet.内部キー_FK_利用者 = kI.PK_Key
          SelRet.よみ = kI.simeiKana
          SelRet.被保険者証データ = hI
          SelRet.Is他事業所 = SelRet.被保険者証データ.IsTajigyosyo
          SelRet.要介護度 = SelRet.被保険者証データ.Yokaigodo
          SelRet.申請区分 = SelRet.被保険者証データ.SinseiKubun
          SelRet.表示用_事業所番号 = hI.SiteiJigyosyoNo43_Jno
          Pname = "" : P事業所名称 = ""
          ' Level 46 when the card is IsYobo, otherwise 43.
          mCashManager.Get_サービス事業所情報_JigyosyoNo(IIf(hI.IsYobo, 46, 43), hI.SiteiJigyosyoNo43_Jno, Pname, P事業所名称, False, "", "")
          SelRet.表示用_事業所名 = P事業所名称
          m一覧表示_データリスト.Add(SelRet)
        End If
      Next
      ' The list must be sorted before it is published, because rows are later drawn and
      ' renumbered in this order.
      m一覧表示_データリスト.Sort(New cCashComparer(Of c一覧表示_データクラス)(en.ソート順.昇順))
      Me.一覧データリスト = m一覧表示_データリスト
      データセット_現在情報更新()  '一覧データセット後、一覧表示データセット前に必要な情報

      If fc.Isサービス提供モード Then
        ' Built from the list just published, so it reflects the current month.
        Call makeCombo支援事業所()
      End If
    End With
  End Sub


  Public Overrides Sub SetData1行分(ByVal id As c一覧表示_データクラス)
    If fc.Is居宅支援モード = True Then
    End If
    If Me.予定一覧画面ID <> My予定管理_提供モード_一覧PageButton.enum予定管理_一覧画面.利用者別一覧 Then
    End If

    ' Helper data is rebuilt and the month is pushed to m利用者リスト only when the base month has
    ' changed since the last call, not for every row.
    If mOld_Option基準年月 <> Me.Option基準年月 Then
      Call make一覧_補助情報リスト()
      mOld_Option基準年月 = Me.Option基準年月

      Call m利用者リスト.Select基準年月(Me.Option基準年月)
    End If
  End Sub

  ''' <summary>
  ''' Linear scan that returns the first entry for the user, or Nothing.
  ''' </summary>
  Private Function find一覧_補助情報リスト(ByVal iFK_利用者 As String) As c一覧表示_データクラス

    For Each ld As c一覧表示_データクラス In m一覧表示_データリスト
      If ld.内部キー_FK_利用者 = iFK_利用者 Then Return ld
    Next

    Return Nothing
  End Function

  Public Overrides Function Is条件_一致(ByVal id As c一覧表示_データクラス) As Boolean
    Dim ret As Boolean
    ' Extra filters run only on entries the base class already accepts; entries without
    ' 利用者キャッシュデータ skip both of them.
    ret = MyBase.Is条件_一致(id)
    If ret = True Then
      If id.利用者キャッシュデータ IsNot Nothing Then

        ' An Optionサービス種類 of 0 means no filter; otherwise the entry's type must equal the option
        ' or its prevention counterpart from Get居宅To予防_サービス種類.
        If 0 <> Optionサービス種類 AndAlso fc.ToInt(id.表示用_サービス種類, False) <> Optionサービス種類 _
        AndAlso fc.ToInt(id.表示用_サービス種類, False) <> c請求_基本.Get居宅To予防_サービス種類(Optionサービス種類) Then
          ret = False
        End If
        If mIsオプション_提供票未受取 = True Then
          If id.表示用_実施チェック = True Then ret = False
        End If
      End If
    End If
    Return ret
  End Function

  Private Sub clearTotal()
    mTotal利用単位数 = 0 : mTotal給付単位数 = 0 : mTotal自費単位数 = 0 : mTotal保険負担額 = 0 : mTotal公費負担額 = 0 : mTotal利用者負担額 = 0
  End Sub
  Private Sub addTotal(ByVal ld As c一覧_補助情報)
    With ld
      mTotal利用単位数 += .利用単位数
      mTotal給付単位数 += .給付単位数
      mTotal自費単位数 += .自費単位数
      mTotal保険負担額 += .保険分負担額
      mTotal公費負担額 += .公費分負担額
      mTotal利用者負担額 += .利用者負担額
      Debug.Print("itiran," & .利用単位数)
    End With

  End Sub

  Public Overrides Sub Renew表示用リストBy条件一致()
    ' Resets the totals and the helper dictionary before the base class recomputes the visible
    ' rows. It then renumbers 行Index to the display position, which the row painter needs to
    ' compare each row with the one above it.
    mFirstCare_共通情報.Selected実績一覧用_基準年月日 = 画面_基準年月

    Call clearTotal()


    Call make一覧_補助情報リスト()
    MyBase.Renew表示用リストBy条件一致()

    For i As Integer = 0 To 表示データリスト.Count - 1
      表示データリスト(i).行Index = i
    Next
  End Sub

  Private Sub 一覧リスト_1行編集_利用者_事業所別(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
    ' The key is the user PK, a tab and the provider key, the same shape that Get選択済みキー情報 returns.
    cd.内部キー = id.利用者キャッシュデータ.PK_Key & vbTab & id.内部キー_FK_事業者
    Dim Px As Integer
    Dim kFocus As Color
    Dim k紺 As Color = Color.Black
    kFocus = k紺

    ' When the row above shows the same user, the text items already added are recolored light
    ' gray and the left-hand columns follow. The numeric columns stay black.
    If 0 < id.行Index Then
      If 表示データリスト(id.行Index - 1).内部キー_FK_利用者 = 表示データリスト(id.行Index).内部キー_FK_利用者 Then
        kFocus = Color.LightGray
        Dim ct As cComboData.ComboTextItem
        For i As Integer = 0 To cd.表示テキスト情報.Count - 1
          ct = cd.表示テキスト情報(i)
          ' Each text item is rebuilt and stored back rather than edited in place.
          Dim cr As New cComboData.ComboTextItem
          cr.表示テキスト = ct.表示テキスト
          cr.表示位置 = ct.表示位置
          cr.表示色 = kFocus
          cd.表示テキスト情報(i) = cr
        Next

      End If
    End If
    Dim Sstr As String
    Px = 300
    Sstr = "確定"
    ' A blank plan state shows four spaces, 確定 shows as it is, and any other state shows ----.
    If "" = id.表示用_プラン状態 Then
      Sstr = "    "
    ElseIf Sstr <> id.表示用_プラン状態 Then
      Sstr = "----"
    End If

    Call Create表示項目(cd, Sstr, Px - 10, kFocus, False, False, 9)     'プランの状態を表示

    Dim iTanto As cデータ_ログイン

    ' Uses the staff surname when an ID is set and the lookup returns a nonempty Sei; otherwise it
    ' keeps Dis担当者名.
    Sstr = id.Dis担当者名
    If "" <> id.一覧表示用_担当者ID Then
      iTanto = mCashManager.Get職員情報(id.一覧表示用_担当者ID)
      If "" <> iTanto.Sei Then Sstr = iTanto.Sei
    End If

    Px += 35
    Call Create表示項目(cd, Sstr, Px, kFocus, False, False, 9)

    ' The columns start at 290, 335, 397 and 462, and the provider name is cut to 12 characters.
    Px += 62
    Call Create表示項目(cd, id.表示用_事業所番号, Px, kFocus, False, False, 9)
    Px += 65
    Call Create表示項目(cd, Mid(id.表示用_事業所名, 1, 12), Px, kFocus, False, False, 9)

    cd.IsChecked = id.表示用_実施チェック

    ' An entry with no service type, such as a placeholder, gets a dark-red notice at 820 and no
    ' numeric columns.
    If "" = id.表示用_サービス種類 Then
      Px = 820
      Call Create表示項目(cd, "   (当月分なし)", Px, Color.FromArgb(192, 0, 0), False, False, 9)
      Return
    End If

    ' The numeric columns sit at 644, 674, 734 and 789; each is formatted with ##,##0 and fixed to
    ' six half-width characters, for example 12345 becomes 12,345.
    Px += 182
    Call Create表示項目(cd, id.表示用_サービス種類, Px, k紺, False, False, 9)
    Px += 30
    Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(Format(id.表示用_利用単位数, "##,##0"), 6, False), Px, k紺, False, False, 9)

    Px += 60
    Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(Format(id.表示用_制限給付単位数, "##,##0"), 6, False), Px, k紺, False, False, 9)
    Px += 55
    Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(Format(id.表示用_自費単位数, "##,##0"), 6, False), Px, k紺, False, False, 9)

  End Sub

  Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
    ' The base class draws first; this code appends columns only when the entry has user cache
    ' data.
    MyBase.Display1行分(cd, id)

    If Not (id.利用者キャッシュデータ Is Nothing) Then
      Call 一覧リスト_1行編集_利用者_事業所別(cd, id)
    End If

  End Sub

  Private Sub クライアントForm_chk提供票未受取Click(ByVal sender As Object, ByVal e As System.EventArgs)
    mIsオプション_提供票未受取 = CType(sender, CheckBox).Checked
    ' Any change of the checkbox reapplies the filters through a list reload.
    Call Me.Reload画面上のリスト(True)
  End Sub
  Private Sub クライアントForm_一覧リストCheckBoxClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)
    ' Ignores indices outside the visible list.
    If Index < 0 OrElse Index >= 表示データリスト.Count Then Return

    Dim keys As String = 表示データリスト(Index).内部キー_実績単位数TBL_更新キー
    Debug.Print("key=" & keys)

    Dim RiyosyaAdo As cAdo
    RiyosyaAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
    Dim K_Updatable As Boolean = False
    Try
      With RiyosyaAdo
        ' Single quotes in the key are doubled for the SQL literal. An entry with no unit row
        ' finds nothing, so nothing is written, but the lock is still released normally.
        .GetRs_Update("T_予定管理_単位数管理", $"[更新キー] = '{Replace(表示データリスト(Index).内部キー_実績単位数TBL_更新キー, "'", "''")}'")
        If Not RiyosyaAdo.EOF Then
          .SetBoolean("プラン受取", obj.IsChecked)
          .Update()
        End If
      End With

      K_Updatable = True
    Catch ex As Exception
      PropLog.ErrCatchMsg = "単位数TBL の更新に失敗しました - " & ex.Message & vbCr & ex.StackTrace
    Finally
      ' After a success the lock is released. On any exception it is cancelled instead, and the
      ' key is logged.
      If K_Updatable Then
        mLock.UnLockDB(RiyosyaAdo, "", Date.MinValue)
      Else
        mLock.CancelLockDB(RiyosyaAdo)

        PropLog.ExceptionLog("予定一覧のCheckBoxClick()：更新キー=" & keys)
      End If
    End Try
  End Sub

  Private Sub make一覧_補助情報リスト()
    ' Always replaced with an empty dictionary.
    m一覧_補助情報リスト = New Dictionary(Of String, c一覧_補助情報)
  End Sub

  Public Overrides Function Get選択済みキー情報() As String
    ' Joins the selected user key and provider key with a tab.
    Return mFirstCare_共通情報.Selected利用者Key & vbTab & mFirstCare_共通情報.Selected事業所Key
  End Function

  Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
    ' This screen shows no shared category list.
    Return en.XXリスト表示.リスト表示なし
  End Function

  ''' <summary>
  ''' Per-user figures whose unit and amount fields addTotal adds into the screen totals.
  ''' </summary>
  Private Class c一覧_補助情報
    Public Is前月分の実績データあり As Boolean
    Public 利用単位数, 給付単位数, 自費単位数, 保険分負担額, 公費分負担額, 利用者負担額 As Integer
    Public XXメイン_担当者ID As String
    Public Is医療データあり As Boolean
  End Class

  Public Class c一覧表示データ_ソート
    Implements IComparer(Of c一覧表示_データクラス)

    Public Function Compare(ByVal x As c一覧表示_データクラス, ByVal y As c一覧表示_データクラス) As Integer Implements IComparer(Of c一覧表示_データクラス).Compare
      ' Nothing sorts before any entry; otherwise entries are ordered by VB string comparison of
      ' よみ, and equal よみ gives 0.
      If x Is Nothing AndAlso y Is Nothing Then Return 0
      If x Is Nothing AndAlso y IsNot Nothing Then Return -1
      If x IsNot Nothing AndAlso y Is Nothing Then Return 1

      If x.よみ > y.よみ Then Return 1
      If x.よみ < y.よみ Then Return -1

      Return 0
    End Function
  End Class
End Class
