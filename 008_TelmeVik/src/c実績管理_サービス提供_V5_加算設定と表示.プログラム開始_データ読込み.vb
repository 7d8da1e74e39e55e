' Drives the screen that lists service result rows so their additions and reductions can be set,
' in one of four layouts chosen by Run.PageNo: 0 shows one date, 1 shows one user's month, 2 shows
' one row per day and 3 shows one row per user. At startup it picks a service type, lays out the
' controls for the page, loads the data and only then attaches the event handlers. Loading reads
' the month's per-user monthly info into a dictionary and then keeps only those schedule rows that
' point to a kept entry. Rows are grouped to suit the page, bath and training records are
' attached, and the list is sorted. Date, month, service type and 居宅/予防 changes first ask to save;
' on cancel the control is put back while mIsIgnoreEvent is raised, so the change handler does not
' run again.
Partial Public Class c実績管理_サービス提供_V5_加算設定と表示
  Inherits c一覧表示_基本クラス

#Region " 初期化 "


  'パネルの自動ラベル作成等


#End Region

  ''' <summary>
  ''' Called last in startup, after s_initControls has set the date and month combo, so those first
  ''' values do not fire the change handlers and reload.
  ''' </summary>
  Private Sub s_addHandler_Sub()
    With クライアントForm
      Me.mBtn保存 = .btn保存
      AddHandler .btn保存.Click, AddressOf Click_保存ボタン
      AddHandler .btn印刷.Click, AddressOf Click_印刷ボタン

      AddHandler .radio一括設定.CheckedChanged, AddressOf クライアントForm_radio一括設定または解除Click
      AddHandler .radio一括解除.CheckedChanged, AddressOf クライアントForm_radio一括設定または解除Click
      ' Every bulk button in m一括Button shares one click handler, which has to tell them apart by
      ' sender.
      For Each b As Button In Me.m一括Button
        AddHandler b.Click, AddressOf クライアントForm_btn一括設定または解除Click
      Next

      AddHandler .date対象年月日._MyTextChanged, AddressOf クライアントForm_date年月日Click
      AddHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_cmb基準年月Click

      ' 居宅 and 予防 run the same save check before a click, and both select and unselect reload the
      ' list.
      AddHandler .MyBtn居宅._MyClicking, AddressOf クライアントForm_btn居宅または予防Clicking
      AddHandler .MyBtn居宅._MyClick, AddressOf クライアントForm_btn居宅Click
      AddHandler .MyBtn居宅._MyUnClick, AddressOf クライアントForm_btn居宅Click
      AddHandler .MyBtn予防._MyClicking, AddressOf クライアントForm_btn居宅または予防Clicking
      AddHandler .MyBtn予防._MyClick, AddressOf クライアントForm_btn予防Click
      AddHandler .MyBtn予防._MyUnClick, AddressOf クライアントForm_btn予防Click

      AddHandler .My一覧SelectList_加減算設定_MyComboButton1._MyButtonClick, AddressOf クライアントForm_加減算ボタンClick
      AddHandler .My一覧SelectList_加減算設定_MyComboButton1._MyButtonClicking値付き, AddressOf クライアントForm_加減算ボタンClicking
      AddHandler .My一覧SelectList_加減算設定_MyComboButton1._MyDisp行_表示直前, AddressOf クライアントForm_show加減算_列ボタン
      AddHandler .My一覧SelectList_加減算設定_MyComboButton1._MyListDoubleClick, AddressOf クライアントForm_行DoubleClickによるリハビリ起算日設定
      AddHandler .My一覧SelectList_加減算設定_MyComboButton1.My一覧SelectList1._MyListClick, AddressOf クライアントForm_行Click

      AddHandler .LinkLabel1.Click, AddressOf クライアントForm_Link説明Click
    End With
  End Sub

  ''' <summary>
  ''' Order matters: the base start, then the page layout, then the service type choice and first
  ''' load, then the handlers.
  ''' </summary>
  Public Overrides Sub クライアントForm_Myプログラム開始()
    MyBase.クライアントForm_Myプログラム開始()
    Me.s_initControls()

    Dim int = fc.ToInt(mFirstCare_共通情報.Selected加減算設定_サービス種類, False)
    If 0 = int Then
      ' Takes the first code from 11 to 98, skipping 43 and 46, that has a non-empty own-office
      ' entry; with entries only for 15 and 72 this picks 15.
      For i = 11 To 98
        If i = 43 OrElse i = 46 Then Continue For
        If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(i) Then int = i : Exit For
      Next
      ' Runs after the scan, so an entry for 77 (or for 73 when only the other flag is set)
      ' replaces whatever the loop found.
      If fc.Is複合型サービス版_認証済み Then
        If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(77) Then int = 77
        'fc.Is小規模多機能版_認証済み はいらない。
      ElseIf fc.Is小規模多機能版_認証済み Then
        If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(73) Then int = 73
      End If
    End If
    ' If the chosen type has no entry, for example when the scan found nothing and int is still 0,
    ' nothing is selected or loaded, but the handlers are still attached below.
    If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(int) Then
      クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 = int

      ' Page 1 loads through the user list click, and only when a user is already selected; the
      ' other pages load straight for the selected type.
      If 0 = Run.PageNo Then
        Me.s_データ読込み(Me.f_get選択中_サービス種類)
      ElseIf 1 = Run.PageNo Then
        If "" <> mFirstCare_共通情報.Selected利用者Key Then
          Me.カテゴリ別共通リスト_Click(mFirstCare_共通情報.Selected利用者Key)
        End If
      ElseIf 2 = Run.PageNo Then
        Me.s_データ読込み(Me.f_get選択中_サービス種類)
      ElseIf 3 = Run.PageNo Then
        Me.s_データ読込み(Me.f_get選択中_サービス種類)
      End If
    End If

    Me.s_addHandler_Sub()
  End Sub

  Private Sub s_initControls()
    With クライアントForm
      .dateその他日付.Visible = False
      ' The default Date is replaced in both branches below.
      Dim d基準日 As Date = CDate(Nothing)
      If Not mAdo.isNullDate(mFirstCare_共通情報.Selected付帯サービス_基準年月日) Then
        d基準日 = mFirstCare_共通情報.Selected付帯サービス_基準年月日
        ' A saved date in the current year-month is moved to today, so returning within the month
        ' shows today rather than the old day.
        If d日付関係.西暦YM_Int(d基準日) = d日付関係.西暦YM_Int(d日付関係.当日) Then d基準日 = d日付関係.当日
      Else
        d基準日 = d日付関係.当日
      End If

      If 0 = Run.PageNo Then
        .My日付表示パネル1.Visible = True
        .lbl対象日.Visible = True
        .date対象年月日.Visible = True

        ' On the daily work tab, page 0 always opens on today and writes that back to the shared
        ' state.
        If Run.MajorNo = en.タブボタン_番号.日常業務 Then
          d基準日 = d日付関係.当日()
          mFirstCare_共通情報.Selected付帯サービス_基準年月日 = d基準日
        End If
        .date対象年月日._My日付 = d基準日
        .My利用者パネル1.Visible = False

        .lbl基準年月.Visible = False
        .cmb基準年月.Visible = False
      ElseIf 1 = Run.PageNo Then
        .My利用者パネル1.Visible = True
        With .My利用者パネル1.Label1
          ' Shifts the label up 4 pixels relative to where it is now, so this must run only once
          ' per start.
          .Top -= 4
        End With
        .My利用者パネル1.lbl認定有効期間.Top = .My利用者パネル1.Label1.Top
        .lbl利用者名_月日.Text = "月日"
        .lbl基準年月.Visible = True
        .cmb基準年月.Visible = True
        c統計情報.MakeCombo基準年月(.cmb基準年月, d日付関係.西暦YM_Int(d基準日))

        .My日付表示パネル1.Visible = False
        .lbl対象日.Visible = False
        .date対象年月日.Visible = False
      ElseIf 2 = Run.PageNo Then
        .My日付表示パネル1.Visible = True
        .lbl対象日.Visible = False
        .My利用者パネル1.Visible = False
        .lbl利用者名_月日.Text = "月日"
        .lbl開始時間.Text = "         利用者数　　　       件数"
        .lbl介護保険サービス名称.Text = ""
        .lbl基準年月.Visible = True
        .cmb基準年月.Visible = True
        c統計情報.MakeCombo基準年月(.cmb基準年月, d日付関係.西暦YM_Int(d基準日))

        .date対象年月日.Visible = False
        ' Pages 2 and 3 hide the bulk set/clear panel, move the count label into its place and add
        ' a new total label 10 pixels to the right of lbl表示件数.
        .radio一括解除.Parent.Visible = False
        Me.画面_lbl表示件数.Parent.Top = .radio一括解除.Parent.Top
        Me.mLbl月別表示用_回数合計 = New Label
        With Me.mLbl月別表示用_回数合計
          .Left = クライアントForm.lbl表示件数.Left + クライアントForm.lbl表示件数.Width + 10
          .Top = クライアントForm.lbl表示件数.Top
          .Visible = True
          .Text = "　　人数 "
        End With
        .lbl画面別_対象XX件数.Parent.Controls.Add(Me.mLbl月別表示用_回数合計)
        With .lbl画面別_対象XX件数
          .Left = .Left + 50
        End With

      ElseIf 3 = Run.PageNo Then
        .My日付表示パネル1.Visible = True
        .lbl対象日.Visible = False
        .My利用者パネル1.Visible = False
        .lbl開始時間.Text = "         利用回数　　　       件数"
        .lbl介護保険サービス名称.Text = ""
        .lbl基準年月.Visible = True
        .cmb基準年月.Visible = True
        c統計情報.MakeCombo基準年月(.cmb基準年月, d日付関係.西暦YM_Int(d基準日))

        .date対象年月日.Visible = False
        .radio一括解除.Parent.Visible = False
        Me.画面_lbl表示件数.Parent.Top = .radio一括解除.Parent.Top
        Me.mLbl月別表示用_回数合計 = New Label
        With Me.mLbl月別表示用_回数合計
          .Left = クライアントForm.lbl表示件数.Left + クライアントForm.lbl表示件数.Width + 10
          .Top = クライアントForm.lbl表示件数.Top
          .Visible = True
          .Text = "利用回数 "
        End With
        .lbl画面別_対象XX件数.Parent.Controls.Add(Me.mLbl月別表示用_回数合計)
        With .lbl画面別_対象XX件数
          .Left = .Left + 50
        End With
      End If
      ' Column buttons are placed from the first heading label, with its parent's Left added to
      ' turn its position into the list's coordinates.
      .My一覧SelectList_加減算設定_MyComboButton1._CreateButton(Me.m列数, Me.m見出しLabel(0).Left + Me.m見出しLabel(0).Parent.Left, .My一覧SelectList_加減算設定_MyComboButton1.Top - 1, (Me.m見出しLabel(0).Width + 0))
    End With
  End Sub

  ''' <summary>
  ''' The passed LoadList is ignored; the base class gets the list that s_make全利用者リスト has just
  ''' built.
  ''' </summary>
  Public Overrides Sub Make初期データリスト(LoadList() As Object)
    Me.s_make全利用者リスト()
    MyBase.Make初期データリスト(Me.m全利用者_一覧リスト.ToArray)

  End Sub


  ''' <summary>
  ''' Year-month as an integer: page 0 takes it from the date control and pages 1 to 3 from the
  ''' selected combo item's key. With no selection it falls through to the Integer default 0. The
  ''' setter stores nothing.
  ''' </summary>
  Private Property _p対象年月() As Integer
    Get
      With クライアントForm
        If 0 = Run.PageNo Then
          Return d日付関係.西暦YM_Int(.date対象年月日._My日付)
        ElseIf 1 = Run.PageNo OrElse 2 = Run.PageNo OrElse 3 = Run.PageNo Then
          If Not .cmb基準年月.SelectedItem Is Nothing Then
            Return d日付関係.西暦YM_Int(CDate(CType(.cmb基準年月.SelectedItem, cComboData).内部キー))
          End If
        End If
      End With
    End Get
    Set(ByVal value As Integer)
      'フォーム上での年月日変更を参照して全利用者一覧を作る。
    End Set
  End Property

  Private Sub s_make全利用者リスト()
    クライアントForm.My一覧SelectList_加減算設定_MyComboButton1._ShowAllButton(False) '仮非表示

    ' Both lists are replaced on every load, so nothing from a previous date or type carries over.
    Me.m全利用者_一覧リスト = New List(Of c一覧表示_データクラス)
    Me.表示データリスト = New List(Of c一覧表示_データクラス)

    Using New cWaitカーソル(Run.メインフレームForm, True) '時間がかかる場合。

      Dim dic実績月情報 As New Dictionary(Of String, c請求_月単位情報)
      Dim dic月別DB_データ_キー年月日 As New Dictionary(Of String, Dictionary(Of String, c月間DB_データ))
      Dim ado As cAdo = fc.AdoObj_Seq
      ' Monthly info rows for the target month; these later decide which schedule rows are shown.
      For Each dataRow As cAdo In New SelectAll("T_実績管理_月単位情報", String.Format("[実績_対象年月] = '{0}'", Me._p対象年月), "", ado)
        Dim 実績月情報 As New c請求_月単位情報("", 0)
        実績月情報.LoadData_Ado(dataRow, en.プランまたは実績.実績)

        If mCashManager.Get利用者情報(実績月情報.FK_利用者).IsYuko = False Then Continue For

        Dim val As c請求_月単位情報 = Nothing
        ' With duplicate PK_XXメイン values only the first row read is kept.
        If dic実績月情報.TryGetValue(実績月情報.PK_XXメイン, val) = False Then dic実績月情報.Add(実績月情報.PK_XXメイン, 実績月情報)
      Next

      ' Each service-type fragment ends in "And " so the date range can be appended; with no
      ' selected type (0 or less) only the date range filters.
      Dim filter As String = ""
      Dim int_サービス_事業所別 As Integer = Me.f_get選択中_サービス種類()
      If 0 < int_サービス_事業所別 Then
        ' 居宅 matches the type's own two-digit prefix and 予防 matches the converted prefix. When the
        ' conversion returns the same code, only rows with a null 更新キー are asked for. With neither
        ' button on, both prefixes match.
        If クライアントForm.MyBtn居宅._MyIs選択状態 OrElse クライアントForm.MyBtn予防._MyIs選択状態 Then
          If クライアントForm.MyBtn居宅._MyIs選択状態 Then
            filter = String.Format("(SubString([対象_サービス種類], 1, 2) = '{0}') And ", int_サービス_事業所別)
          Else
            Dim int居宅予防Convertしたサービス種類 As Integer = c請求_基本.Get居宅To予防_サービス種類(int_サービス_事業所別)
            If int居宅予防Convertしたサービス種類 = int_サービス_事業所別 Then
              filter = String.Format("([更新キー] Is Null) And ")
            Else
              filter = String.Format("(SubString([対象_サービス種類], 1, 2) = '{0}') And ", int居宅予防Convertしたサービス種類)
            End If
          End If
        Else
          filter = String.Format("(SubString([対象_サービス種類], 1, 2) = '{0}' Or SubString([対象_サービス種類], 1, 2) = '{1}') And ", int_サービス_事業所別, c請求_基本.Get居宅To予防_サービス種類(int_サービス_事業所別))
        End If
      End If

      If 0 = Run.PageNo Then
        ' Page 0 takes start times from the selected date up to 23:59:59 on that same day.
        Dim filter日次 As String = String.Format("[サービス開始日時] Between '{0}' And '{1}'", クライアントForm.date対象年月日._My日付, CDate(d日付関係.西暦YMD(クライアントForm.date対象年月日._My日付) & " 23:59:59"))
        filter &= filter日次
      Else
        Dim filter月次 As String = String.Format("[サービス開始日時] Between '{0}' And '{1}'", d日付関係.西暦YM_Int2Date月初(Me._p対象年月), d日付関係.月末_最終時間(d日付関係.西暦YM_Int2Date月末(Me._p対象年月)))
        If 1 = Run.PageNo Then
          ' Page 1 also restricts to the selected user, with single quotes doubled so the key
          ' stays inside the SQL literal.
          filter &= String.Format("[FK_利用者] = '{0}' And " & filter月次, Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"))
        ElseIf 2 = Run.PageNo Then
          filter &= filter月次
          For i = 0 To d日付関係.日付D_Int(d日付関係.西暦YM_Int2Date月末(Me._p対象年月))
            Dim dic月別DB_データ As New Dictionary(Of String, c月間DB_データ)
            Dim h付き日付 As String = "0"
            If 1 <= i Then h付き日付 = d日付関係.和暦MD(d日付関係.西暦YM_Int2Date日指定(Me._p対象年月, i), False)
            dic月別DB_データ_キー年月日.Add(h付き日付, dic月別DB_データ)
          Next
        ElseIf 3 = Run.PageNo Then
          filter &= filter月次
        End If
      End If

      '▼
      'ここから加算明細行を取り除く。
      ' 2.とサービス区分＝"0"は対象外
      For Each accessByID As cAdo In New SelectAll("T_実績管理_居宅_月間", filter, "", ado)
        Dim See_月間_文字列_AccessByID月間 As New c月間DB_データ
        See_月間_文字列_AccessByID月間.LoadData_Ado(accessByID, en.プランまたは実績.実績)

        ' Rows for other offices, 7X initial-addition rows and 7X stand-alone reduction rows are
        ' never listed.
        If Not cCashJigyosyo.Is自社_FK_事業所(See_月間_文字列_AccessByID月間.Intサービス種類, See_月間_文字列_AccessByID月間.FK_サービス事業所) Then Continue For
        If See_月間_文字列_AccessByID月間.Is地域密着型_7X_初期加算行 Then Continue For
        If See_月間_文字列_AccessByID月間.Is地域密着型_7X_減算独立行 Then Continue For

        ' For type 71, rows whose 区分 starts with "0" are skipped.
        If See_月間_文字列_AccessByID月間.Intサービス種類 = 71 Then
          '夜間訪問介護の場合２以外（が、５４の地密のみでなく６３の通常も起こる）
          If "0" = Mid(See_月間_文字列_AccessByID月間.対象_71_夜間訪問_サービス区分, 1, 1) Then Continue For
        End If

        Dim val As c請求_月単位情報 = Nothing
        ' A schedule row is used only if its FK_XXメイン matches a kept monthly info entry, meaning a
        ' valid user in the target month.
        If dic実績月情報.TryGetValue(See_月間_文字列_AccessByID月間.FK_XXメイン, val) Then
          If 0 = Run.PageNo OrElse 1 = Run.PageNo Then
            Dim item As New c一覧表示_データクラス
            Me.m全利用者_一覧リスト.Add(item)
            With item
              If 0 = Run.PageNo OrElse 1 = Run.PageNo Then
                .利用者キャッシュデータ = mCashManager.Get利用者情報(val.FK_利用者)
              Else
                .利用者キャッシュデータ = mCashManager.EmptyCashRiyosya
              End If
              .Dis利用者名 = .利用者キャッシュデータ.simei

              .表示用_サービス開始_終了時間 = d日付関係.時間HM(See_月間_文字列_AccessByID月間.サービス開始日時, False)
              ' Shows "start-end", except for 通院乗降 rows, which show only the start time.
              If Not See_月間_文字列_AccessByID月間.Is通院乗降 Then .表示用_サービス開始_終了時間 &= "-" & d日付関係.時間HM(See_月間_文字列_AccessByID月間.サービス終了日時, False)
              .ソート用_キー_補助情報 = .表示用_サービス開始_終了時間
              ' On page 1 the date is put before the time in the sort key, so a month of rows
              ' orders by day and then by time.
              If 1 = Run.PageNo Then .ソート用_キー_補助情報 = d日付関係.西暦YMD(See_月間_文字列_AccessByID月間.サービス開始日時) & "_" & .ソート用_キー_補助情報
              .表示用_サービス名称 = See_月間_文字列_AccessByID月間.対象_サービスコード名称

              .内部キー_更新キー = See_月間_文字列_AccessByID月間.更新キー
              .月間スケジュール = See_月間_文字列_AccessByID月間
              .月単位情報 = val
            End With
          ElseIf 2 = Run.PageNo Then
            Dim dic月別DB_データ As Dictionary(Of String, c月間DB_データ) = Nothing
            ' Page 2 files each row under its day bucket; Add throws if the same 更新キー appears
            ' twice on one day, and a missing day only raises the assert.
            If dic月別DB_データ_キー年月日.TryGetValue(d日付関係.和暦MD(See_月間_文字列_AccessByID月間.サービス開始日時, False), dic月別DB_データ) Then
              dic月別DB_データ.Add(See_月間_文字列_AccessByID月間.更新キー, See_月間_文字列_AccessByID月間)
            Else
              fc._Assert(False, "Dic月別別表示Dictionaryのキー(" & d日付関係.和暦MD(See_月間_文字列_AccessByID月間.サービス開始日時, False) & ")が存在しない？")
            End If
          ElseIf 3 = Run.PageNo Then
            Dim dic月別DB_データ As Dictionary(Of String, c月間DB_データ) = Nothing
            ' Page 3 reuses the same dictionary but keys it by user, creating the bucket on that
            ' user's first row.
            If dic月別DB_データ_キー年月日.TryGetValue(See_月間_文字列_AccessByID月間.FK_利用者, dic月別DB_データ) Then
              dic月別DB_データ.Add(See_月間_文字列_AccessByID月間.更新キー, See_月間_文字列_AccessByID月間)
            Else
              dic月別DB_データ = New Dictionary(Of String, c月間DB_データ)
              dic月別DB_データ.Add(See_月間_文字列_AccessByID月間.更新キー, See_月間_文字列_AccessByID月間)
              dic月別DB_データ_キー年月日.Add(See_月間_文字列_AccessByID月間.FK_利用者, dic月別DB_データ)
            End If
          End If
        End If
      Next

      ' Pages 2 and 3 build one list item per non-empty bucket; its 更新キー comes from the first
      ' entry in the bucket.
      If 2 = Run.PageNo Then
        For Each kv In dic月別DB_データ_キー年月日
          If 0 < kv.Value.Count Then
            Dim item As New c一覧表示_データクラス
            Me.m全利用者_一覧リスト.Add(item)
            With item
              .利用者キャッシュデータ = mCashManager.EmptyCashRiyosya
              .ソート用_キー_補助情報 = kv.Key    '月別表示用に年月日を入れておく。
              For Each kv2 In kv.Value
                .内部キー_更新キー = kv2.Value.更新キー
                Exit For
              Next
              .Dic一行分の月間スケジュール = kv.Value
            End With
          End If
        Next
      ElseIf 3 = Run.PageNo Then
        For Each kv In dic月別DB_データ_キー年月日
          If 0 < kv.Value.Count Then
            Dim item As New c一覧表示_データクラス
            Me.m全利用者_一覧リスト.Add(item)
            With item
              .利用者キャッシュデータ = mCashManager.Get利用者情報(kv.Key)
              .Dis利用者名 = .利用者キャッシュデータ.simei
              For Each kv2 In kv.Value
                .内部キー_更新キー = kv2.Value.更新キー
                Exit For
              Next
              .Dic一行分の月間スケジュール = kv.Value
              ' The monthly emergency, special-management and discharge-guidance values are copied
              ' onto the first schedule entry of each user only, because Exit For runs whether or
              ' not a match was found.
              If Not kv.Value Is Nothing Then
                For Each kv2 In kv.Value
                  With kv2.Value
                    Dim cache請求月間 As c請求_月単位情報 = Nothing
                    If dic実績月情報.TryGetValue(kv2.Value.FK_XXメイン, cache請求月間) Then
                      kv2.Value.対象_13_月１回_緊急時訪問 = cache請求月間.対象_13_緊急時訪問
                      If "" <> cache請求月間.対象_13_特別管理 Then
                        kv2.Value.対象_13_月１回_特別管理 = cache請求月間.対象_13_特別管理加算区分
                      End If
                      kv2.Value.対象_63_月１回_緊急時訪問 = cache請求月間.対象_63_緊急時訪問
                      If "" <> cache請求月間.対象_63_特別管理 Then
                        kv2.Value.対象_63_月１回_特別管理 = cache請求月間.対象_63_特別管理加算区分
                      End If
                      ' Both discharge-guidance fields are cleared first, then "2.あり" is set for
                      ' the entry's own type (13 or 63) while that addition is being claimed.
                      kv2.Value.対象_13_月１回_退院時共同指導加算_加減算設定 = ""
                      kv2.Value.対象_63_月１回_退院時共同指導加算_加減算設定 = ""
                      If cache請求月間._pIs退院時共同指導加算を算定中 Then
                        If 13 = kv2.Value.Intサービス種類 Then
                          kv2.Value.対象_13_月１回_退院時共同指導加算_加減算設定 = "2.あり"
                        ElseIf 63 = kv2.Value.Intサービス種類 Then
                          kv2.Value.対象_63_月１回_退院時共同指導加算_加減算設定 = "2.あり"
                        End If
                      End If
                    End If
                    Exit For
                  End With
                Next
              End If
            End With
          End If
        Next
      End If

      '＝入浴記録レコードの取得をチェック
      If 15 = Me.f_get選択中_サービス種類() OrElse 72 = Me.f_get選択中_サービス種類() OrElse 16 = Me.f_get選択中_サービス種類() Then
        Dim list入浴記録 As New List(Of cデータ_入浴記録)
        If 0 = Run.PageNo Then '日次
          list入浴記録 = f_make入浴記録リストByサービス〆記録の日付に限定(en記録読込みオプション.年月日_1日, "", クライアントForm.date対象年月日._My日付)
        ElseIf 1 = Run.PageNo Then '月次
          list入浴記録 = f_make入浴記録リストByサービス〆記録の日付に限定(en記録読込みオプション.年月_1ヶ月, mFirstCare_共通情報.Selected利用者Key, d日付関係.西暦YM_Int2Date月初(Me._p対象年月))
        End If

        For Each item In Me.m全利用者_一覧リスト
          For Each rec入浴 In list入浴記録
            If 0 = Run.PageNo Then
              ' Page 0 matches by user and page 1 by the day the service starts; the first
              ' matching record wins.
              If rec入浴.FK_利用者 = item.利用者キャッシュデータ.PK_Key Then
                item.入浴記録データ = rec入浴 : Exit For
              End If

            ElseIf 1 = Run.PageNo Then
              If rec入浴.対象年月日 = d日付関係.西暦YMD_Date(item.月間スケジュール.サービス開始日時) Then
                item.入浴記録データ = rec入浴 : Exit For
              End If
            End If
          Next
        Next
      End If

      '＝機能訓練記録レコードの取得
      If 15 = Me.f_get選択中_サービス種類() OrElse 72 = Me.f_get選択中_サービス種類() Then
        Dim list機能訓練記録 As New List(Of cデータ_機能訓練記録01_基本)
        If 0 = Run.PageNo Then '日次
          list機能訓練記録 = f_make訓練記録リストByサービス〆記録の日付に限定(en記録読込みオプション.年月日_1日, "", クライアントForm.date対象年月日._My日付)
        ElseIf 1 = Run.PageNo Then '月次
          list機能訓練記録 = f_make訓練記録リストByサービス〆記録の日付に限定(en記録読込みオプション.年月_1ヶ月, mFirstCare_共通情報.Selected利用者Key, d日付関係.西暦YM_Int2Date月初(Me._p対象年月))
        End If

        For Each item In Me.m全利用者_一覧リスト
          For Each rec機能訓練 In list機能訓練記録
            If 0 = Run.PageNo Then
              If rec機能訓練.FK_利用者 = item.利用者キャッシュデータ.PK_Key Then
                item.訓練記録データ = rec機能訓練 : Exit For
              End If

            ElseIf 1 = Run.PageNo Then
              If rec機能訓練.対象年月日 = d日付関係.西暦YMD_Date(item.月間スケジュール.サービス開始日時) Then
                item.訓練記録データ = rec機能訓練 : Exit For
              End If
            End If
          Next
        Next
      End If

      ' Ascending sort through cCashComparer, done after all items and records are attached.
      Me.m全利用者_一覧リスト.Sort(New cCashComparer(Of c一覧表示_データクラス)(en.ソート順.昇順))
    End Using
  End Sub


  ''' <summary>
  ''' Callers read isCancel after this returns; True makes them put the previous value back instead
  ''' of reloading.
  ''' </summary>
  Private Sub s_保存確認(ByRef isCancel As Boolean)
    MyBase.データ保存確認(isCancel, " 保存", False)
  End Sub

  ''' <summary>
  ''' Headings for the service type are set before the schedules are pushed to the screen.
  ''' </summary>
  Private Sub s_データ読込み(ByVal int選択中_サービス種類 As Integer)
    Me.s_show見出し_サービス種類別(int選択中_サービス種類)

    Me.s_invokeスケジュールTo画面表示()
  End Sub

  Private Sub クライアントForm_date年月日Click(ByVal sender As Object, ByVal e As System.EventArgs)
    If Me.mIsIgnoreEvent Then Exit Sub

    Dim isCancel As Boolean = False
    Me.s_保存確認(isCancel)
    If isCancel Then
      ' The flag makes the date-changed event raised by putting the old date back return at once
      ' instead of asking again.
      Me.mIsIgnoreEvent = True
      クライアントForm.date対象年月日._My日付 = Me.m元に戻すための対象年月日
      Me.mIsIgnoreEvent = False
    Else
      Me.s_データ読込み(Me.f_get選択中_サービス種類)
      ' Kept so that a later cancel can restore this date.
      Me.m元に戻すための対象年月日 = クライアントForm.date対象年月日._My日付

      mFirstCare_共通情報.Selected付帯サービス_基準年月日 = クライアントForm.date対象年月日._My日付
    End If
  End Sub

  Private Sub クライアントForm_cmb基準年月Click(ByVal sender As Object, ByVal e As System.EventArgs)
    If クライアントForm.cmb基準年月.SelectedItem Is Nothing Then Exit Sub
    If Me.mIsIgnoreEvent Then Exit Sub

    Dim isCancel As Boolean = False
    Me.s_保存確認(isCancel)
    If isCancel Then
      ' Goes back to the item whose year-month equals the stored date's; if none matches, the new
      ' selection stays.
      For Each cd As cComboData In クライアントForm.cmb基準年月.Items
        If d日付関係.西暦YM_Int(CDate(cd.内部キー)) = d日付関係.西暦YM_Int(Me.m元に戻すための対象年月日) Then
          Me.mIsIgnoreEvent = True
          クライアントForm.cmb基準年月.SelectedItem = cd
          Me.mIsIgnoreEvent = False
          Exit For
        End If
      Next
    Else
      Me.s_データ読込み(Me.f_get選択中_サービス種類)
      ' Stored as the first day of the month, so a later cancel on the date control would restore
      ' day 1.
      Me.m元に戻すための対象年月日 = d日付関係.西暦YM_Int2Date月初(Me._p対象年月)

      ' The shared date is written only when the month differs, so a day already chosen within the
      ' same month is kept.
      If d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected付帯サービス_基準年月日) <> d日付関係.西暦YM_Int(CDate(CType(クライアントForm.cmb基準年月.SelectedItem, cComboData).内部キー)) Then
        mFirstCare_共通情報.Selected付帯サービス_基準年月日 = CDate(CType(クライアントForm.cmb基準年月.SelectedItem, cComboData).内部キー)
      End If
    End If
  End Sub


  Public Overrides Sub evMyサービス種類Button_Clicking(ByVal sender As Object, ByRef isCancel As Boolean)
    Me.s_保存確認(isCancel)
  End Sub

  Public Overrides Sub evMyサービス種類Button_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Me.s_データ読込み(Me.f_get選択中_サービス種類)
    ' Saved as two digits, e.g. 5 becomes "05"; startup reads it back to pick the initial type.
    mFirstCare_共通情報.Selected加減算設定_サービス種類 = Format(Me.f_get選択中_サービス種類, "00")
  End Sub

  Private Sub クライアントForm_btn居宅または予防Clicking(ByVal sender As Object, ByRef isCancel As Boolean)
    Me.s_保存確認(isCancel)
  End Sub

  ''' <summary>
  ''' 居宅 and 予防 exclude each other: selecting one clears the other before reloading. Unselecting
  ''' reloads as well, and then the filter covers both codes.
  ''' </summary>
  Private Sub クライアントForm_btn予防Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim btn As MyButton = CType(sender, MyButton)
    If btn._MyIs選択状態 Then
      クライアントForm.MyBtn居宅._MyIs選択状態 = False
      クライアントForm.MyBtn居宅.Refresh()
    End If
    Me.s_データ読込み(Me.f_get選択中_サービス種類)
  End Sub

  Private Sub クライアントForm_btn居宅Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim btn As MyButton = CType(sender, MyButton)
    If btn._MyIs選択状態 Then
      クライアントForm.MyBtn予防._MyIs選択状態 = False
      クライアントForm.MyBtn予防.Refresh()
    End If
    Me.s_データ読込み(Me.f_get選択中_サービス種類)
  End Sub

End Class
