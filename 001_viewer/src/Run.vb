' Builds and runs the viewer's MDI window set: a main frame holding a disabled backdrop, a 利用者
' list on the left, a print preview to its right, and the client screen picked by DispatchPage.
' Start runs InitForm, InitWindow and DispatchPage in that order, so the frame is sized before
' children are placed against it. The list is rebuilt into the shared NowRiyosyaList array, and a
' row click indexes back into that array to set the preview's page selector. The page selector,
' zoom box and print buttons set m印刷処理's PrintCurPageNo and PrintAll, which PrintPage passes on
' through PrintMain.
Partial Module Run
  '--------------------------------------------------------------------------------
  Public Sub Start()
    ' InitForm has to run first, because InitWindow and 印刷FormRenew size and place their children
    ' from メインフレームForm's Width and Height.
    InitForm()
    InitWindow()
    ' The Select below reads the module fields MajorNo and MinorNo, both 0 at startup, to pick the
    ' screen.
    DispatchPage(0, 0, 0)
  End Sub
  '--------------------------------------------------------------------------------
  'ページ移動
  '--------------------------------------------------------------------------------
  Public Sub DispatchPage(iMajorNo As Integer, iMinorNo As Integer, iPageNo As Integer)
    クライアントFormLoadCompeted = False
    ' Only MajorNo 0 with MinorNo 0 opens a screen; any other pair shows a message with both
    ' numbers, breaks into the debugger in debug runs, and still goes on to the handler wiring.
    Select Case MajorNo
      Case 0
        Select Case MinorNo
          Case 0
            dispatchPage_0_0_0()
          Case Else
            MsgBox("MajorNo(" & MajorNo & ") ?MinorNo(" & MinorNo & ")")
            If fc._IsDebug() Then Debugger.Break()
        End Select
      Case Else
        MsgBox("?MajorNo(" & MajorNo & ") MinorNo(" & MinorNo & ")")
        If fc._IsDebug() Then Debugger.Break()
    End Select
    ' Wired after the screen is built, since the forwarded FormClosing calls into the クライアントClass
    ' just assigned.
    AddHandlerSub_クライアントClass関連()
    ' printIsEndOfPage runs on each _EndOfPrintPage and may move the preview past page 1.
    AddHandler m印刷処理._EndOfPrintPage, AddressOf printIsEndOfPage
  End Sub
  '*****************************************************
  'メインフォームの初期化処理
  '*****************************************************
  Private Sub dispatchPage_0_0_0()
    クライアントClass = New c請求viewer_メイン画面
    メインフレームForm.IsMdiContainer = True
    With クライアントForm
      .MdiParent = メインフレームForm
      .Show()
      .Top = 0
      .Left = 0
      .Refresh()
    End With
    メインフレームForm.Show()
  End Sub
  '--------------------------------------------------------------------------------
  'フォーム初期化処理
  '--------------------------------------------------------------------------------
  Private Sub InitForm()
    With メインフレームForm
      .Location = New Point(10, 10)
      If PropRes.IsFC起動 = True Then
        .Text = "印刷プレビュー " & " <FirstCare " & FCバージョン番号() & ">"
      Else
        .Text = "請求Viewer"
      End If
      .Text &= String.Format("  <Viewer {0}・{1}>", My.Application.Info.Version, exe更新日())
      ' Width is screen width minus 100, held to 1024..1200: a 1920-wide screen gives 1200, a
      ' 1024-wide one gives 1024.
      .Width = Math.Max(1024, Math.Min(1200, My.Computer.Screen.Bounds.Width - 100))
      ' Height is screen height minus 100 with a floor of 763: 1080 gives 980, 768 gives 763.
      .Height = Math.Max(763, My.Computer.Screen.Bounds.Height - 100)
    End With
  End Sub
  '--------------------------------------------------------------------------------
  'ウィンドウ　初期化処理
  '--------------------------------------------------------------------------------
  Private Sub InitWindow()
    利用者リストForm = New f利用者リスト
    ' The list's click and yomi events are hooked right after the form is created, before it is
    ' shown.
    AddHandlerSub_利用者リストForm()
    メインフレームForm.IsMdiContainer = True
    Dim e As Exception

    'メインフレームに下地を設置(後はイベント起動で)
    With f下地
      .MdiParent = メインフレームForm
      .Show()
      .Top = 0
      .Left = 0
      ' Disabled, the backdrop takes no input while it fills the frame behind the other children.
      .Enabled = False
      .Width = メインフレームForm.Width - 14
      Try
        ' An OS name containing "XP" or any "7" takes 40 pixels off the frame height, any other
        ' 35; if reading the name throws, 40 is used.
        If InStr(My.Computer.Info.OSFullName, "XP") > 0 Or
           InStr(My.Computer.Info.OSFullName, "7") > 0 Then
          .Height = メインフレームForm.Height - 40
        Else
          .Height = メインフレームForm.Height - 35
        End If
      Catch ex As Exception
        e = ex
        .Height = メインフレームForm.Height - 40
      End Try
      .Refresh()

    End With

    '利用者リストフォームの初期化
    With 利用者リストForm
      .MdiParent = メインフレームForm
      .Show()
      .Top = 200
      .Left = 4
      .Refresh()
    End With

    印刷FormRenew()

    利用者リストForm.Visible = True

    利用者リストForm.MyNameList1.SetYomiBackColor(Color.Black)
  End Sub
  '--------------------------------------------------------------------------------
  '印刷窓初期化処理
  '--------------------------------------------------------------------------------
  Public Sub 印刷FormRenew()
    印刷プレビューForm = New d印刷プレビュー
    Dim tmpDouble As Double

    With 印刷プレビューForm
      m印刷ドキュメント名 = "請求関連印刷"
      ' The page selector, zoom box and print buttons start disabled; Show re-enables the
      ' selector, and PrintPage re-enables the rest once a render reaches its last page.
      .numページ.Enabled = False
      .cmb倍率.Enabled = False
      .btn当ページのみ印刷.Enabled = False
      .btn全ページ印刷.Enabled = False

      If 印刷方向_よこ Then
        Call m印刷処理.InitPrintInfo(.PrintDocument1, en.印刷_方向.よこ, "")
      Else
        Call m印刷処理.InitPrintInfo(.PrintDocument1, en.印刷_方向.たて, "")
      End If

      ' 0.65 holds until a stored zoom is applied below; with no stored value the box shows " 85%"
      ' while the preview stays at 65%.
      .PrintPreviewControl1.Zoom = 0.65
      .PrintPreviewControl1.StartPage = 0
      ' The new preview renders from its first page; the last job left PrintCurPageNo past its end.
      m印刷処理.PrintCurPageNo = 0
      .numページ.Enabled = False
      With .cmb倍率.Items
        .Clear()
        .Clear()
        .Add(" 50%")
        .Add(" 85%")
        .Add("100%")
        .Add("150%")
        .Add("200%")
        .Add("400%")
      End With

      ' A stored index selects its entry and sets the zoom from its text: index 3 is "150%", Val
      ' gives 150, so Zoom becomes 1.5.
      If PropIni.印刷倍率 = "" Then
        .cmb倍率.SelectedIndex = 1
      Else
        ' The zoom is applied by hand here because cmb倍率_SelectedIndexChanged is only wired later,
        ' by AddHandlerSub_印刷プレビューForm.
        .cmb倍率.SelectedIndex = PropIni.印刷倍率
        tmpDouble = Val(.cmb倍率.Text)
        .PrintPreviewControl1.Zoom = tmpDouble / 100
        .PrintPreviewControl1.Refresh()
      End If

      Try
        ' An OS version starting with "5" shifts the page selector and zoom box and trims the
        ' print buttons by a pixel; the same adjustment is made if reading the version throws.
        If Mid(My.Computer.Info.OSVersion, 1, 1) = "5" Then
          .numページ.Left -= 10
          .numページ.Top -= 1
          .cmb倍率.Left -= 10
          .btn全ページ印刷.Height -= 1
          .btn当ページのみ印刷.Height -= 1
        End If
      Catch ex As Exception
        .numページ.Left -= 10
        .numページ.Top -= 1
        .cmb倍率.Left -= 10
        .btn全ページ印刷.Height -= 1
        .btn当ページのみ印刷.Height -= 1
      End Try

    End With

    If PrintDataListOfList.Count <> 0 Then
      Show(0, PrintDataListOfList.Count - 1)
    End If

    'AddHandler
    AddHandlerSub_印刷プレビューForm()

    メインフレームForm.IsMdiContainer = True

    With 印刷プレビューForm
      .MdiParent = メインフレームForm
      .Show()
      .Top = 0
      .Left = 330
      ' The preview starts at x 330, right of the list, and fills the frame less 354 pixels in
      ' width and 43 in height.
      .Width = メインフレームForm.Width - 354
      .Height = メインフレームForm.Height - 43
      .Refresh()
    End With
    If PrintDataListOfList.Count <> 0 Then
      印刷プレビューForm.Visible = True
    Else
      印刷プレビューForm.Visible = False
    End If
  End Sub
  '*****************************************
  '子画面位置ぎめ
  '*****************************************
  Private Sub LocateChildWindow(ByVal formx As Form)

  End Sub
  Public Sub メインウィンドウ_位置決め(ByVal parentForm As Form)
    ' Does nothing until a client form exists; otherwise places it at (4, 2).
    If クライアントForm Is Nothing Then
      Exit Sub
    End If
    Debug.Print("ウィンドウのフレーム枠のサイズ取得して、調整が必要(GetSystemMetrics相当)")
    Dim W1 As Integer
    Dim WF As Integer
    W1 = クライアントForm.Width
    WF = クライアントForm.Height
    ウィンドウ位置決め(parentForm, クライアントForm, 4, 2)
  End Sub
  '********************************************************************
  '利用者一覧ウィンドウ　位置調整
  '********************************************************************
  Public Sub 利用者ウィンドウ_位置決め(ByVal parentForm As Form, ByVal f利用者リスト As Form)
    ' Places the list at (4, 200) inside the parent, the same spot InitWindow uses; a Nothing form
    ' is ignored.
    If f利用者リスト Is Nothing Then
      Exit Sub
    End If
    ウィンドウ位置決め(parentForm, f利用者リスト, 4, 200)
  End Sub
  '********************************************************************
  '印刷プレビューウィンドウ　位置調整
  'おおよその位置	1280X800	1024X768
  'プレビュー 	        330, 395 	 330,   35
  'メインフレーム 0, 0, 1280, 559 0, 395, 641, 210 0,  10,  659, 350
  '                              el. 354,    189	 354,  339
  '********************************************************************
  Public Sub 印刷プレビュー_位置決め(ByVal parentForm As Form, ByVal d印刷プレビュー As Form)
    ' Returns early while the module's preview form has not been created, else puts the passed
    ' form at (330, 10).
    If 印刷プレビューForm Is Nothing Then
      Exit Sub
    End If
    ウィンドウ位置決め(parentForm, d印刷プレビュー, 330, 10)
  End Sub
  '********************************************************************
  'ウィンドウの位置調整
  '********************************************************************
  Public Sub ウィンドウ位置決め(ByVal parentForm As Form, _
                                ByVal childForm As Form, _
                                ByVal x As Integer, ByVal y As Integer)

    Dim wp As Point
    ' A Nothing parent or child leaves everything unchanged.
    If (parentForm Is Nothing) Then
      Exit Sub
    End If
    If childForm Is Nothing Then
      Exit Sub
    End If
    ' The offset is taken from the parent's client area. An MDI child uses it as is; other windows
    ' get it turned into screen coordinates.
    If childForm.IsMdiChild Then
      wp = New Point(x, y)
    Else
      wp = parentForm.PointToScreen(New Point(x, y))
    End If
    childForm.Location = wp
  End Sub

#Region "利用者リストをコンポへ反映"
  ''' <summary>
  ''' Rebuilds the list rows from RiyosyaList after the yomi filter: with isRenew False rows are
  ''' overwritten in place, with extra ones added or removed; with isRenew True, or an empty list,
  ''' all rows are cleared and added again and the selected 利用者 is reselected.
  ''' </summary>
  Public Sub RenewRiyosyaList(ByVal RiyosyaList As List(Of c利用者リスト), Optional ByVal isRenew As Boolean = False)
    Dim lst As MyNameList
    lst = 利用者リストForm.MyNameList1
    If lst Is Nothing Then
      MsgBox("MyNameListのインスタンスがNothing")
      If fc._IsDebug() Then Debugger.Break()
    End If

    Dim Key As String
    Dim ComboData As cComboData
    Dim ComboTextItem As cComboData.ComboTextItem
    Dim lstCount As Integer
    Dim i As Integer
    Dim tmpPrevSelectedRiyosya_Index As Integer
    Dim Riyosya As c利用者リスト

    '画面タイトル設定
    Key = "　 利用者氏名　　 被保番号　　様式　　　 対象年月"
    ' The header text follows the current screen: PageNo 0 shows the base columns, 1 to 3 add a
    ' 最終更新日 column, and any other page leaves the header unchanged.
    Select Case MajorNo
      Case 0
        Select Case MinorNo
          Case 0
            Select Case PageNo
              Case 0
                lst.My3Dパネル1._My文字列 = Key
              Case 1, 2, 3
                lst.My3Dパネル1._My文字列 = Key & "         最終更新日"
            End Select
        End Select
    End Select

    'キャッシュから情報取得
    Call getRiyosyaFromCash(RiyosyaList)

    'データなしの場合
    If (lst.ListCount = 0) Or (isRenew = True) Then
      ' Setting isRenew here also makes the loop below add every row and enables the reselection
      ' at the end.
      isRenew = True
      lst.ListClear()
    End If
    lst.BeginUpdate()
    'オートイベントを枝止め
    '(リサイクル変数)
    i = 0
    tmpPrevSelectedRiyosya_Index = -1
    ' lstCount is the row count before the loop: entry i overwrites row i while i is below it, and
    ' is appended after that.
    lstCount = lst.ListCount
    For Each Riyosya In NowRiyosyaList
      If (Riyosya Is Nothing) = False Then
        '******リストの表示設定******
        ComboData = New cComboData(" ",
                                   Riyosya.PK_Key)
        ComboData.表示テキスト情報 = New List(Of cComboData.ComboTextItem)
        '利用者氏名
        ComboTextItem = New cComboData.ComboTextItem
        ComboTextItem.表示位置 = 2
        ComboTextItem.表示色 = Color.Black
        ComboTextItem.表示テキスト = String.Format(" {1}",
                                                   fc.s文字関係.To全角ひらがな(Mid(Riyosya.フリガナ, 1, 1)),
                                                   Riyosya.利用者氏名)
        ComboData.表示テキスト情報.Add(ComboTextItem)

        '被保険者番号
        ComboTextItem = New cComboData.ComboTextItem
        ComboTextItem.表示位置 = 110
        ComboTextItem.表示色 = Color.Green
        ComboTextItem.表示テキスト = Riyosya.被保険者番号
        ComboData.表示テキスト情報.Add(ComboTextItem)

        '様式
        ComboTextItem = New cComboData.ComboTextItem
        ComboTextItem.表示位置 = 175
        ComboTextItem.表示色 = Color.Blue
        Dim 転記 As String = " "
        ' Each 様式 is padded so 年月 lines up: one containing "十一" also shows 給付管理請求区分, one
        ' containing "の" gets 4 spaces, others 8.
        If InStr(Riyosya.様式, "十一") > 0 Then
          転記 = Riyosya.様式 & " " & Riyosya.給付管理請求区分 & " " & Riyosya.年月
        ElseIf InStr(Riyosya.様式, "の") > 0 Then
          転記 = Riyosya.様式 & Space(4) & Riyosya.年月
        Else
          転記 = Riyosya.様式 & Space(8) & Riyosya.年月
        End If
        ComboTextItem.表示テキスト = 転記
        ComboData.表示テキスト情報.Add(ComboTextItem)

        If (isRenew = True) Or (i >= lstCount) Then
          lst.ListAdd(ComboData)
        Else
          lst.ListUpd(i, ComboData)
        End If
        ' i counts only non-Nothing entries, so it is the row index the matching 利用者 gets.
        If Riyosya.PK_Key = m預り金_共通情報.Selected利用者Key Then
          tmpPrevSelectedRiyosya_Index = i
        End If
        i += 1
      End If
    Next
    ' Drops rows left over from a longer previous list, from the last row down to row i: 10 old
    ' rows and 6 new entries remove rows 9 to 6.
    If (UBound(NowRiyosyaList) - 1) < lst.ListCount Then
      For i = lst.ListCount - 1 To i Step -1
        lst.ListDel(i)
      Next
    End If
    'イベントの枝止めを解除
    lst.EndUpdate()
    ' Reselection happens only on a full rebuild; an in-place update does not set ListIndex.
    If isRenew = True Then
      If tmpPrevSelectedRiyosya_Index >= 0 Then
        lst.ListIndex = tmpPrevSelectedRiyosya_Index
      End If
    End If


  End Sub
  'キャッシュから利用者情報を作成
  Private Sub getRiyosyaFromCash(ByVal RiyosyaList As List(Of c利用者リスト))
    Dim Riyosya As c利用者リスト
    ' Copies RiyosyaList into NowRiyosyaList, then compacts it to the entries passing the yomi
    ' filter; an empty RiyosyaList leaves one Nothing slot, which the filter drops, so the array
    ' ends empty with UBound -1.
    ReDim NowRiyosyaList(0)

    Dim Riyosya_Index As Integer = 0
    For Each Riyosya In RiyosyaList
      ReDim Preserve NowRiyosyaList(Riyosya_Index)
      NowRiyosyaList(Riyosya_Index) = Riyosya
      Riyosya_Index += 1
    Next

    '文字フィルタ
    Dim ZeroBase_Count As Integer = 0
    Dim FilterKana, Key2 As String
    Dim ById() As String = New String() {"",
                                         "あいうえお",
                                         "かきくけこ",
                                         "さしすせそ",
                                         "たちつてと",
                                         "なにぬねの",
                                         "はひふへほ",
                                         "まみむめも",
                                         "やゆよ",
                                         "らりるれろ",
                                         "わ"}
    Key2 = vbTab
    ' RiyosyaListOptionYomi 1 maps to an empty key and is not filtered; 2 to 11 map to the rows あ
    ' to わ, e.g. 3 gives "かきくけこ"; values outside 1..11 leave the key as a tab.
    If (RiyosyaListOptionYomi >= 1) AndAlso (RiyosyaListOptionYomi <= 11) Then
      Key2 = ById(RiyosyaListOptionYomi - 1)
    End If
    Dim Index As Integer
    Dim tmpBool As Boolean
    For Index = 0 To UBound(NowRiyosyaList)
      Riyosya = NowRiyosyaList(Index)
      ' An entry is kept unless it is Nothing or, with a yomi above 1, the first character of its
      ' フリガナ after To全角ひらがな is not found in the key.
      tmpBool = True
      If Riyosya Is Nothing Then
        tmpBool = False
      ElseIf (RiyosyaListOptionYomi > 1) AndAlso (InStr(Key2,
                                                                        fc.s文字関係.To全角ひらがな(Mid(Riyosya.フリガナ, 1, 1))) = 0) Then
        tmpBool = False
      End If
      If tmpBool = True Then
        ' Kept entries move forward in place; ZeroBase_Count never passes Index, so no entry is
        ' overwritten before it is read.
        NowRiyosyaList(ZeroBase_Count) = Riyosya
        ZeroBase_Count += 1
      End If
    Next
    ' Cuts the array to the kept count; keeping none gives an empty array.
    ReDim Preserve NowRiyosyaList(ZeroBase_Count - 1)

  End Sub
#End Region
  '*******************************************************
  '子画面のイベントハンドラ　関連
  '*******************************************************
#Region "クライアントClassをイベントでコントロールするのではなくロールバックして放置するための暫定的コード"
  ''' <summary>子画面のイベントハンドラをセット　メインフレーム</summary>
  ''' <remarks></remarks>
  Private Sub AddHandlerSub_クライアントClass関連()
    ' Closing the main frame is passed on to クライアントClass.FormClosing with the same event args,
    ' including their Cancel flag.
    AddHandler メインフレームForm.FormClosing, AddressOf クライアントClass_FormClosing
  End Sub
  ''' <summary>請求viewer起動フォームのフォームクロージング</summary>
  ''' <remarks></remarks>
  Private Sub クライアントClass_FormClosing(ByVal sender As Object, e As System.Windows.Forms.FormClosingEventArgs)
    クライアントClass.FormClosing(sender, e)
  End Sub
  Private Sub メインフレームForm_Move(ByVal sender As Object, e As System.EventArgs)
    Call LocateChildWindow(メインフレームForm)
  End Sub
  ''' <summary>クライアントClassの 利用者リストForm_Refresh() </summary>
  Public Sub クライアントClass_Invokeカテゴリ別共通リスト_Refresh()
    RenewRiyosyaList(m共通情報.mRiyosyaList)
  End Sub
#End Region
  ''' <summary>子画面のイベントハンドラをセット　利用者リストフォーム</summary>
  ''' <remarks></remarks>
  Private Sub AddHandlerSub_利用者リストForm()

    AddHandler 利用者リストForm.MyNameList1._MyClicking, AddressOf 利用者リストForm_MyClicking
    AddHandler 利用者リストForm.MyNameList1._MyClick, AddressOf 利用者リストForm_MyClick
    AddHandler 利用者リストForm.MyNameList1._MySelectYomi, AddressOf 利用者リストForm_MySelectYomi
  End Sub
  ''' <summary>
  ''' isCancel is ByRef, so a value set by クライアントClass.カテゴリ別共通リスト_Clicking comes back to the list
  ''' control.
  ''' </summary>
  Private Sub 利用者リストForm_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
    クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)
  End Sub
  ''' <summary>クリックイベントをもぎして印刷プレビューのページも更新</summary>
  Private Sub 利用者リストForm_MyClick(ByVal Index As Integer, ByRef obj As cComboData)
    Dim r As c利用者リスト
    ' Index is used directly on NowRiyosyaList, whose order the rows were built from; a new numページ
    ' value fires numページ_ValueChanged, which moves the preview to that page.
    r = NowRiyosyaList(Index)
    印刷プレビューForm.numページ.Value = r.ページ
  End Sub
  Private Sub 利用者リストForm_MySelectYomi(ByVal Index As Integer)
    ' A yomi choice rebuilds the whole list with the new filter, via isRenew True.
    RiyosyaListOptionYomi = Index
    RenewRiyosyaList(m共通情報.mRiyosyaList, True)
  End Sub
  '*******************************************************
  '印刷プレビュー　関連
  '*******************************************************
  ''' <summary>子画面のイベントハンドラをセット　印刷プレビューフォーム</summary>
  ''' <remarks></remarks>
  Private Sub AddHandlerSub_印刷プレビューForm()
    AddHandler 印刷プレビューForm.Load, AddressOf d印刷プレビュー_Load
    AddHandler 印刷プレビューForm.Resize, AddressOf d印刷プレビュー_Resize
    AddHandler 印刷プレビューForm.PrintDocument1.PrintPage, AddressOf PrintDocument1_PrintPage
    AddHandler 印刷プレビューForm.btn当ページのみ印刷.Click, AddressOf btn当ページのみ印刷_Click
    AddHandler 印刷プレビューForm.btn全ページ印刷.Click, AddressOf btn全ページ印刷_Click
    AddHandler 印刷プレビューForm.numページ.ValueChanged, AddressOf numページ_ValueChanged
    AddHandler 印刷プレビューForm.cmb倍率.SelectedIndexChanged, AddressOf cmb倍率_SelectedIndexChanged
  End Sub

  Public Sub Show(startPage As Integer, endPage As Integer)
    ' A negative endPage, as with no print data, shows a prompt and leaves the selector unchanged.
    If endPage < 0 Then
      MsgBox("リストから表示させたい様式をクリックしてください")
      Exit Sub
    End If
    With 印刷プレビューForm
      .numページ.Minimum = 1
      ' Pages are 1-based: endPage 4 gives 1..5 with the tooltip 全 5 ページ, and the selector is
      ' enabled only when there is more than one page.
      .numページ.Maximum = endPage + 1
      .ToolTip1.SetToolTip(印刷プレビューForm.numページ, _
                           "全 " & CStr(印刷プレビューForm.numページ.Maximum) & " ページ")
      .numページ.Enabled = (1 < .numページ.Maximum)
    End With

  End Sub

  ''' <summary>Printイベント 発生</summary>
  Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
    With 印刷プレビューForm
      ' A preview render gets a fixed document name; a real print names the job with m印刷ドキュメント名
      ' and the page count from numページ.Maximum.
      If .PrintDocument1.PrintController.IsPreview Then
        .PrintDocument1.DocumentName = "印 刷 "
      Else
        .PrintDocument1.DocumentName = _
          m印刷ドキュメント名 & " 全 " & CStr(.numページ.Maximum) & " 枚 "
      End If

      '印刷データ作成 + 印刷実行 + 　一部印刷
      m印刷処理.PrintMain(.PrintDocument1, e)

      ' When the page just drawn is the last, zoom and both print buttons are enabled.
      If e.HasMorePages = False Then
        .cmb倍率.Enabled = True
        .btn当ページのみ印刷.Enabled = True
        .btn全ページ印刷.Enabled = True
      End If
      ' With no print data they are all disabled again, the page selector included.
      If PrintDataListOfList.Count = 0 Then
        .numページ.Enabled = False
        .cmb倍率.Enabled = False
        .btn当ページのみ印刷.Enabled = False
        .btn全ページ印刷.Enabled = False
      End If
    End With

  End Sub
  Private Sub btn当ページのみ印刷_Click(sender As System.Object, e As System.EventArgs)
    With 印刷プレビューForm
      ' Copies come from PropRes.DlgPrintBusu when above 1, otherwise 1.
      If PropRes.DlgPrintBusu > 1 Then
        .PrintDialog1.PrinterSettings.Copies = PropRes.DlgPrintBusu
      Else
        .PrintDialog1.PrinterSettings.Copies = 1
      End If
      If .PrintDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
        Exit Sub
      End If

      m印刷処理.PrintAll = False '_全部を印刷をfalse(現在のページのみ印刷)
      Try
        ' Prints the page shown in the selector, made 0-based: selector value 3 sets
        ' PrintCurPageNo 2 with PrintAll False.
        m印刷処理.PrintCurPageNo = CInt(Val(.numページ.Value)) - 1
        ' A preview leaves its own controller on the document; printing goes to the printer.
        .PrintDocument1.PrintController = New Printing.StandardPrintController()
        .PrintDocument1.Print()
      Catch ex As Exception
        MsgBox("印刷でエラーが発生しました。" & vbCr & vbCr & ex.Message)
      End Try
    End With
  End Sub
  Private Sub btn全ページ印刷_Click(sender As System.Object, e As System.EventArgs)
    With 印刷プレビューForm
      If .PrintDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
        Exit Sub
      End If

      m印刷処理.PrintCurPageNo = 0 '_現在印刷中のページno
      m印刷処理.PrintAll = True '_全部を印刷をtrue
      Try
        .PrintDocument1.PrintController = New Printing.StandardPrintController()
        .PrintDocument1.Print()
      Catch ex As Exception
        MsgBox("印刷でエラーが発生しました。" & vbCr & vbCr & ex.Message)
      End Try
    End With
  End Sub
  Private Sub numページ_ValueChanged(sender As System.Object, e As System.EventArgs)
    With 印刷プレビューForm
      If .numページ.Visible = False Then
        Exit Sub
      End If

      ' The selector's 1-based value becomes a 0-based page number, also used as StartPage.
      m印刷処理.PrintCurPageNo = Convert.ToInt32(.numページ.Value) - 1
      .PrintPreviewControl1.StartPage = m印刷処理.PrintCurPageNo
      .PrintPreviewControl1.Refresh()

    End With
  End Sub
  Private Sub d印刷プレビュー_Load(sender As Object, e As System.EventArgs)
    With 印刷プレビューForm

    End With
  End Sub
  Private Sub d印刷プレビュー_Resize(sender As Object, e As System.EventArgs)
    With 印刷プレビューForm

    End With
  End Sub
  Private Sub cmb倍率_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
    With 印刷プレビューForm
      ' Only a visible zoom box with a selection changes the zoom.
      If .cmb倍率.Visible = True Then
        If .cmb倍率.SelectedIndex < 0 Then
          Exit Sub
        End If
        Dim tmpDouble As Double
        ' Val reads the leading number of the item text: " 85%" gives 85 and Zoom 0.85.
        tmpDouble = Val(印刷プレビューForm.cmb倍率.Text)

        .PrintPreviewControl1.Zoom = tmpDouble / 100
        .PrintPreviewControl1.Refresh()

        ' The index is saved to PropIni.印刷倍率, which 印刷FormRenew reads back when it builds the next
        ' preview.
        PropRes.Selected倍率 = .cmb倍率.SelectedIndex
        PropIni.印刷倍率 = .cmb倍率.SelectedIndex
      End If
    End With
  End Sub

#Region "請求関連"

  ''' <summary>Move Next</summary>
  Private Sub printIsEndOfPage()
    ''請求書印刷 or カテゴリ別一覧印刷
    If Is一覧印刷 Then
      ' Nothing is skipped when Is一覧印刷 is set.
      Exit Sub
    End If

    '*****************
    '*請求書印刷のみ可
    '*****************
    If PropRes.Is様式第一を印刷しない Then
      ' With more than one print data set the preview jumps to page 2; the flag is cleared either
      ' way, so the skip happens once.
      If 1 < PrintDataListOfList.Count Then
        ' Set once the preview has finished rendering: the page change repaints the preview, which
        ' on Mono would render it again from inside this job.
        印刷プレビューForm.BeginInvoke(Sub() 印刷プレビューForm.numページ.Value = 2) '_様式第一を含む1ページ目を除外して、2ページにスキップ
      End If
      PropRes.Is様式第一を印刷しない = False
    End If
  End Sub
#End Region

End Module
