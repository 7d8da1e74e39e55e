' Builds and runs the floating list window of services outside insurance cover: the category
' combo, row drawing, click handling and rebuilding the rows from the cache in mCashManager.
' make保険外サービスリスト filters the cached services by the option fields and writes the result into
' HokengaiList, adding header rows whose key starts with a Tab when sorting by reading.
' Renew保険外サービスリスト then copies HokengaiList into the MyNameList control, and Disp行情報 paints each
' row by looking up HokengaiList at the same index. The option fields are shared state: the UI
' handlers change them, and isNeedRenew compares them against the old* copies to decide whether a
' rebuild is needed. キャッシュ自動更新 reads and clears the cache's change flag, then picks a full rebuild
' or an in-place refresh.
Option Strict Off
Option Explicit On

Imports FcDataClass
Imports fc.ctrl

Module m保険外サービスリスト

    ''' <summary>
    ''' The old* fields hold the option values from the last isNeedRenew call, so a later call can
    ''' detect which option changed.
    ''' </summary>
    Private oldHokengaiListOptionSyurui99 As Boolean
    Private oldHokengaiListOptionRunNo As Integer
    Private oldHokengaiListOptionCodeJun As Boolean
    Private YOMI_KANA As String = "　あかさたなはまやらわ"

    ''' <summary>
    ''' 1 shows every reading row with header rows. A value n above 1 keeps only reading row n-1, so
    ''' 2 gives the あ row, 11 the わ row and 12 the row for names with no matching reading.
    ''' </summary>
    Public HokengaiListOptionYomi As Integer = 1
    Private oldHokengaiListOptionYomi As Integer = -1
    ''' <summary>
    ''' Read only by isNeedRenew, which compares it with its old copy; it takes no part in
    ''' filtering.
    ''' </summary>
    Public HokengaiListOptionNengetu As Date = #12:00:00 AM#
    Private oldHokengaiListOptionNengetu As Date = #12:00:00 AM#
    ''' <summary>
    ''' An item is kept only when its 有効フラグ equals this value, so False lists only the invalid
    ''' items, not all items.
    ''' </summary>
    Public HokengaiListOptionYuko As Boolean = True
    Private oldHokengaiListOptionYuko As Boolean = True
    ''' <summary>
    ''' An empty string means no category filter; otherwise the item's 分類 must match exactly.
    ''' </summary>
    Public HokengaiListOptionBunrui As String = ""
    Private oldHokengaiListOptionBunrui As String = ""
    ''' <summary>
    ''' Outside the 各種登録情報 tab, True keeps items whose 介護保険サービス種類との関連 starts with "1", and False
    ''' keeps those starting with "2".
    ''' </summary>
    Public HokengaiListOptionSyurui99 As Boolean = True
    Public HokengaiListOptionRunNo As Integer = 0
    Public HokengaiListOptionCodeJun As Boolean = True
    ''' <summary>
    ''' Set while 保険外サービスリストForm_MyClick notifies the client class, so a click raised during that
    ''' call is ignored.
    ''' </summary>
    Private mIs再帰呼び出し回避 As Boolean = False
    Private m選択済_分類データ As cComboData

    '----------------------------------------------------------------------
    '   保険外サービスまとめ
    '----------------------------------------------------------------------
    Public HokengaiList() As cデータ_登録_保険外サービス
    ''' <summary>
    ''' Counts items that pass the validity, category and type filters before the reading filter, so
    ''' the footer total does not change when a reading row is picked.
    ''' </summary>
    Public HokengaiList全保険外サービス数 As Integer
    Public 優先HokengaiList() As List(Of cデータ_登録_保険外サービス)
    ''' <summary>
    ''' Key of the row the user is about to click; it is cleared again when the click is accepted in
    ''' MyClick.
    ''' </summary>
    Public クリックされようとしている保険外サービスKey As String
    ''' <summary>
    ''' Key accepted in MyClicking; Disp行情報 paints that row as selected until Renew moves it into
    ''' Selected保険外_更新Key.
    ''' </summary>
    Public Click保険外サービス_内部キー As String

    '------------------------------------
    '保険外サービスリスト画面 
    '------------------------------------
    Public Sub 保険外サービスリスト_Init(ByVal cmb分類 As ComboBox)
        ' The form is created and registered only once. Later calls reuse it and only rebuild the
        ' category combo.
        If Run.保険外サービスリストForm Is Nothing Then
            Run.保険外サービスリストForm = New f保険外サービスリスト
            Run.保険外サービスリストForm.Icon = fc.iアイコン関係.Getアイコン()
            Run.保険外サービスリストForm.Tag = en.XXリスト表示.保険外サービス情報リスト.ToString()
            AddHandlerSub_保険外サービスリストForm()
            Run.XXリストForm_リスト.Add(Run.保険外サービスリストForm)
            Run.XXリストForm_Show_リスト.Add(New Run.ShowXXリスト(AddressOf Show保険外サービスリスト))
        End If
        ' cmb分類 is ByVal, so this assignment only redirects the local parameter; Renew passes
        ' Nothing, and the combo used is always the form's own.
        cmb分類 = Run.保険外サービスリストForm.cmb分類
        make分類コンボ(cmb分類)
    End Sub
    '--------------------------------------------
    Private Sub make分類コンボ(combo As System.Windows.Forms.ComboBox)
        ' The selected item is kept before Items.Clear so the same category can be selected again
        ' afterwards.
        Dim selectedItem As cComboData = TryCast(combo.SelectedItem, cComboData)
        Dim csTemp As New cSqlString
        ' Collects the 分類 of valid cached services only. cSqlString joins them with commas, and
        ' Split turns them back into the combo entries.
        For i As Integer = 0 To mCashManager.mHokengaiService.Length - 1
            If Not mCashManager.mHokengaiService(i) Is Nothing Then
                If mCashManager.mHokengaiService(i).有効フラグ Then
                    csTemp.Add(mCashManager.mHokengaiService(i).分類, True, "", ",", "")
                End If
            End If
        Next
        Dim strBunrui() As String = Split(csTemp.Text("", True, False), ",")
        Dim dataTemp As cComboData
        combo.Items.Clear()
        ' The blank first entry has the empty key, which make保険外サービスリスト treats as no category
        ' filter.
        combo.Items.Add(New cComboData("", ""))
        For Each strX As String In strBunrui
            dataTemp = New cComboData(strX, strX)
            combo.Items.Add(dataTemp)
        Next
        ' Restoring the selection fires SelectedIndexChanged. Because the key equals
        ' HokengaiListOptionBunrui, the handler skips the renew, which stops Renew → Init → this
        ' method from looping.
        If selectedItem IsNot Nothing Then
            For Each itemData As cComboData In combo.Items
                If itemData.内部キー = selectedItem.内部キー Then
                    combo.SelectedItem = itemData
                    Exit For
                End If
            Next
        End If
    End Sub
    '--------------------------------------------
    Public Sub Show保険外サービスリスト(ByVal isVisible As Boolean)
        ' Does nothing until 保険外サービスリスト_Init has created the form.
        If Run.保険外サービスリストForm Is Nothing Then Exit Sub
        With Run.保険外サービスリストForm
            '最初に子コントロールを全て不可視にする》不可視の子コントロールは描画されないため
            .MyBtnLeft.Visible = False
            .MyBtnRight.Visible = False
            .chk無効.Visible = False
            .chkコード順.Visible = False
            .cmb分類.Visible = False
            .lbl分類.Visible = False
            .MyNameList1.Visible = False
            .Visible = isVisible
            If Not isVisible Then
                .TopMost = False
            Else
                .Icon = fc.iアイコン関係.Getアイコン()
                ' Placement runs only on the first show; after that the window keeps wherever the
                ' user moved it.
                If Not Run.Is保険外サービスリスト座標初期化済み Then
                    Run.Is保険外サービスリスト座標初期化済み = True
                    .Width = 250
                    .Height = 663

                    Dim location As Point
                    With Run.メインフレームForm
                        ' X is the main frame's right edge plus one frame border, limited so that
                        ' a window as wide as the staff list still fits. For example, Left 0,
                        ' Width 1000, border 4, staff list 250 and working area right edge 1920
                        ' give Min(1254, 1920) - 250 = 1004.
                        location.X = Math.Min(.Left + .Width + Win32API.GetSystemMetrics(Win32API.SystemMetrics.SM_CXFRAME) * 1 + Run.職員リストForm.Width, My.Computer.Screen.WorkingArea.Left + My.Computer.Screen.WorkingArea.Width) - Run.職員リストForm.Width
                        location.Y = .Top + 70 - My.Computer.Screen.WorkingArea.Top
                    End With
                    .Location = location
                End If
            End If
            ' The controls are made visible again in every case, including when the form itself is
            ' being hidden.
            .chk無効.Visible = True
            .cmb分類.Visible = True
            .lbl分類.Visible = True
            .chkコード順.Visible = True
            .MyNameList1.Visible = True
        End With
    End Sub

    ''' <summary>
    ''' Owner-draw callback for one list row. Index is the position in HokengaiList, and header rows
    ''' are told apart from items by a leading Tab in cd.内部キー.
    ''' </summary>
    Public Sub Disp行情報(ByVal sender As MyButton, _
                          ByVal Index As Integer, _
                          ByVal g As System.Drawing.Graphics, _
                          ByVal Status As en.ボタン_表示状態, _
                          ByRef cd As cComboData, _
                          ByRef isNoDisp As Boolean)
        Dim fデータ As cデータ_登録_保険外サービス
        isNoDisp = True
        sender._Myツールチップ = ""
        With cd
            ' Header row. The key has the form Tab + "か行 3件", as built by make保険外サービスリスト.
            If vbTab = Mid(.内部キー, 1, 1) Then
                isNoDisp = True
                Dim s行 As String = Mid(.内部キー, 2)
                ' The catch-all row is built with an empty kana, so its text starts with "行"; it
                ' is shown as "その他".
                If "行" = Mid(s行, 1, 1) Then s行 = "その他" & Mid(s行, 2)
                Dim s最後の要素 As String = ""
                ' Splits at the first space. "か行 3件" gives "か行 " (space kept), drawn bold at x 10,
                ' and " 3件", drawn at x 60.
                If InStr(s行, " ") > 0 Then
                    s最後の要素 = Mid(s行, InStr(s行, " "))
                    s行 = Mid(s行, 1, InStr(s行, " "))
                End If
                fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height - 1, Color.FromArgb(212, 216, 220), Color.FromArgb(228, 230, 233))
                fc.gグラフィック関係.draw直線(g, 0, sender.Height - 1, sender.Width, sender.Height - 1, Color.FromArgb(0, 153, 255), 1)
                fc.gグラフィック関係.draw文字列(g, 10, 2, s行, Color.Black, "ＭＳ ゴシック", 9, True)
                fc.gグラフィック関係.draw文字列(g, 60, 2, s最後の要素, Color.Black, "ＭＳ ゴシック", 9, False)
            Else
                ' Only valid because Renew adds one control row for each non-Nothing HokengaiList
                ' entry, in order, so Index lines up with this array.
                fデータ = HokengaiList(Index + 0)
                '----------表面色
                Dim i表示状態 As en.ボタン_表示状態 = Status
                ' The row matching the accepted click key is drawn as selected, whatever state the
                ' control reports.
                If Click保険外サービス_内部キー = cd.内部キー Then
                    i表示状態 = en.ボタン_表示状態.選択
                End If
                Dim i表面色 As Color = Color.FromArgb(247, 250, 254)
                Dim i文字色 As Color = Color.Black
                Select Case i表示状態
                    Case en.ボタン_表示状態.選択
                        i表面色 = Color.FromArgb(192, 192, 192)
                        i文字色 = Color.White
                    Case en.ボタン_表示状態.フォーカス
                        i表面色 = Color.FromArgb(225, 241, 253)
                End Select
                fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, sender.Width, sender.Height, i表面色, i表面色, 1)
                '----------コード、名称
                Const Y右寄せ文字幅 As Integer = 10
                Dim y座標 As Integer = 2
                Dim i色 As System.Drawing.Color = Color.Black
                ' Builds code (6 half-width columns), category (10 columns) and name, separated by
                ' spaces, so the columns line up in the fixed-width font.
                Dim s文字列 As String = fc.s文字関係.To文字列_半角文字数桁固定(fデータ.分類, Y右寄せ文字幅, True) & " " & fデータ.課金名称
                s文字列 = fc.s文字関係.To文字列_半角文字数桁固定(fデータ.課金コード, 6, True) & " " & s文字列
                fc.gグラフィック関係.draw文字列(g, 2, y座標, s文字列, i色, "ＭＳ ゴシック", 9, False)

                Dim x As Integer = 0
                Dim s短縮ボタン文字列 As String = ""

                i文字色 = Color.Black
                If Status <> en.ボタン_表示状態.選択 Then
                    i文字色 = Run.Get背景色と枠色(Run.MajorNo)
                End If
                fc.gグラフィック関係.draw文字列(g, x, y座標, s短縮ボタン文字列, i文字色, "ＭＳ ゴシック", 9, False)
                ' The tooltip is rebuilt on every paint from the current HokengaiList entry.
                sender._Myツールチップ = edit保険外サービス情報ツールチップ(fデータ, 0)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Two-line tooltip. Line one holds the name, "付帯" or "単独", and the amount with separators.
    ''' Line two holds the billing unit and a short remark. i基準年月YYYYMM_Int is not read.
    ''' </summary>
    Private Function edit保険外サービス情報ツールチップ(ByVal i保険外サービス_データ As cデータ_登録_保険外サービス, _
                                                Optional i基準年月YYYYMM_Int As Integer = 0) As String
        Dim isRtn As String = ""
        With i保険外サービス_データ
            Dim s備考 As String
            ' Decodes 備考, keeps the text before the first newline, and caps it at 8 characters.
            s備考 = Mid(fc.s文字関係.Mid_指定文字直前まで(fc.s文字関係.DecodeChar(.備考, True), vbNewLine), 1, 8)
            ' "付帯" is chosen when 介護保険サービス種類との関連 contains "2." anywhere. 料金計算単位 is shown from its
            ' third character on.
            isRtn = isRtn & .課金名称 & "(" & CStr(IIf(0 < InStr(.介護保険サービス種類との関連, "2."), "付帯", "単独")) & ") " & Format(.金額, "#,##0") & "円 " & vbNewLine & _
                             "<" & Mid(.料金計算単位, 3) & ">  " & s備考
        End With
        ' The whole string is turned into full-width characters before it is returned.
        Return StrConv(isRtn, VbStrConv.Wide)
    End Function

    ''' <summary>
    ''' Called once, from 保険外サービスリスト_Init, when the form is first created; a second call would
    ''' attach every handler twice.
    ''' </summary>
    Public Sub AddHandlerSub_保険外サービスリストForm()
        With Run.保険外サービスリストForm
            AddHandler .MyNameList1._MyClicking, AddressOf 保険外サービスリストForm_MyClicking
            AddHandler .MyNameList1._MyClick, AddressOf 保険外サービスリストForm_MyClick
            AddHandler .MyNameList1._MySelectYomi, AddressOf 保険外サービスリストForm_MySelectYomi
            AddHandler .chk無効.Click, AddressOf 保険外サービスリストForm_無効_Click
            AddHandler .cmb分類.SelectedIndexChanged, AddressOf 保険外サービスリストForm_cmb分類_Click
            AddHandler .chkコード順.Click, AddressOf 保険外サービスリストForm_コード順_Click
        End With
    End Sub
    ''' <summary>
    ''' Runs before a click is accepted. The client class may veto it through isCancel, and only an
    ''' accepted click records obj's key as the clicked row.
    ''' </summary>
    Private Sub 保険外サービスリストForm_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData, ByRef クリック直前のObj As cComboData, ByRef クリックされようとしているObj As cComboData)
        If Run.クライアントClass Is Nothing Then Exit Sub
        '何もしない
        If vbTab = Mid(クリックされようとしているObj.内部キー, 1, 1) Then
            isCancel = True
            Exit Sub
        End If
        クリックされようとしている保険外サービスKey = クリックされようとしているObj.内部キー

        ' The client decides whether the current selection may be left, for example while an edit
        ' is pending.
        Run.クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)

        If Not isCancel Then
            If obj IsNot Nothing Then
                Click保険外サービス_内部キー = obj.内部キー
            End If
        End If
    End Sub

    ''' <summary>
    ''' Tells the client about a new selection only when the key differs from the one already
    ''' selected, so clicking the selected row again does nothing.
    ''' </summary>
    Private Sub 保険外サービスリストForm_MyClick(ByVal Index As Integer, _
                                                         ByRef obj As cComboData)
        If Run.クライアントClass Is Nothing Then Exit Sub
        ' Guards against nested calls raised while カテゴリ別共通リスト_Click runs; the flag is reset after
        ' the call.
        If mIs再帰呼び出し回避 Then Exit Sub

        mIs再帰呼び出し回避 = True
        If mFirstCare_共通情報.Selected保険外_更新Key = obj.内部キー Then
        Else
            クリックされようとしている保険外サービスKey = ""
            mFirstCare_共通情報.Selected保険外_更新Key = obj.内部キー
            Run.クライアントClass.カテゴリ別共通リスト_Click(obj.内部キー)
        End If
        mIs再帰呼び出し回避 = False
    End Sub
    '--------------------------------------------------------
    Private Sub 保険外サービスリストForm_MySelectYomi(ByVal Index As Integer)
        HokengaiListOptionYomi = Index
        Call Renew保険外サービスリスト(, , , True)
    End Sub
    '--------------------------------------------------------
    Private Sub 保険外サービスリストForm_cmb分類_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim cmb As ComboBox = CType(sender, ComboBox)
        ' Events from a hidden combo, such as those raised while Show保険外サービスリスト toggles
        ' visibility, are ignored. A SelectedIndex of -1 after Items.Clear is ignored too.
        If Not cmb.Visible Then Exit Sub
        If cmb.SelectedIndex < 0 Then Exit Sub
        m選択済_分類データ = CType(cmb.SelectedItem, cComboData)
        Dim i分類 As String = m選択済_分類データ.内部キー
        ' A rebuild runs only on a real change, which also absorbs the reselect done by make分類コンボ.
        If i分類 <> HokengaiListOptionBunrui Then
            HokengaiListOptionBunrui = i分類
            Renew保険外サービスリスト(, , , True)
        End If
    End Sub

    Public Sub 保険外サービスリストForm_コード順_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim chk As CheckBox = CType(sender, CheckBox)
        If Not chk.Visible Then Exit Sub
        ' The option stores the inverse of the box, while make保険外サービスリスト reads chkコード順.Checked
        ' directly; the option only triggers the rebuild.
        Dim isコード順 As Boolean = Not chk.Checked
        If isコード順 <> HokengaiListOptionCodeJun Then
            HokengaiListOptionCodeJun = isコード順
            Renew保険外サービスリスト(, , , True)
        End If
    End Sub
    Private Sub 保険外サービスリストForm_無効_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim chk As CheckBox = CType(sender, CheckBox)
        If Not chk.Visible Then Exit Sub
        ' A ticked 無効 box sets Yuko to False, so the list then shows only invalid items.
        Dim i有効 As Boolean = Not chk.Checked
        If i有効 <> HokengaiListOptionYuko Then
            HokengaiListOptionYuko = i有効
            Renew保険外サービスリスト(, , , True)
        End If
    End Sub

    ''' <summary>
    ''' Searches the control rows by key. A match selects that row and records it as the shared
    ''' selection; no match clears the selection.
    ''' </summary>
    Public Sub SelectHokengaiList(ByVal i保険外サービス_更新キー As String)
        Dim i As Integer
        For i = 0 To Run.保険外サービスリストForm.MyNameList1.MySelectList1.List.Count - 1
            Dim cd As cComboData = Run.保険外サービスリストForm.MyNameList1.MySelectList1.List(i)
            If cd.内部キー = i保険外サービス_更新キー Then
                Run.保険外サービスリストForm.MyNameList1.MySelectList1.ListIndex = i
                mFirstCare_共通情報.Selected保険外_更新Key = i保険外サービス_更新キー
                Exit Sub
            End If
        Next
        UnSelectHokengaiList()
    End Sub
    ''' <summary>
    ''' Clears the accepted click key, the control's selection and the shared selected key together,
    ''' so all three stay in step.
    ''' </summary>
    Public Sub UnSelectHokengaiList()
        Click保険外サービス_内部キー = ""
        Run.保険外サービスリストForm.MyNameList1.MySelectList1.ListIndex = -1
        mFirstCare_共通情報.Selected保険外_更新Key = ""

    End Sub

    '------------------------------------
    '保険外サービスリスト画面 
    '------------------------------------
    Public Sub RefreshHokengaiList()
        ' Replaces each entry with the current cache record for its 課金コード and repaints, without
        ' changing the row count or order.
        Dim i As Integer
        For i = 0 To HokengaiList.Length - 1
            If HokengaiList(i) Is Nothing Then Continue For
            HokengaiList(i) = mCashManager.Get保険外サービス情報(HokengaiList(i).課金コード)
        Next
        Run.保険外サービスリストForm.MyNameList1.Refresh()
    End Sub

    ''' <summary>
    ''' Returns True whenever the cache reported a change, even when isNoUpdate suppresses the list
    ''' update.
    ''' </summary>
    Public Function キャッシュ自動更新(ByVal isNoUpdate As Boolean) As Boolean
        キャッシュ自動更新 = False
        ' The flag is read and then reset, so each cache change is handled only once.
        Dim IsCash更新あり_課金情報 As en.キャッシュ更新状態 = mCashManager.IsCash更新あり_課金情報
        mCashManager.IsCash更新あり_課金情報 = en.キャッシュ更新状態.更新なし
        If IsCash更新あり_課金情報 = en.キャッシュ更新状態.更新あり Then

            If Not isNoUpdate Then
                ' The length before the rebuild is compared with the length after it. A different
                ' row count needs a full renew, because the control rows would otherwise be
                ' misaligned.
                Dim i全件数 As Integer = HokengaiList.Length
                make保険外サービスリスト()
                If i全件数 <> HokengaiList.Length Then
                    Call Renew保険外サービスリスト(, , , True)
                Else
                    Dim isRecordDel As Boolean = False
                    Dim i更新件数 As Integer = -1
                    Dim i As Integer
                    ' Same length: each entry's code is compared in order with the key of the
                    ' control row at the same position. The first mismatch forces a full renew;
                    ' otherwise the rows are only refreshed.
                    For i = 0 To HokengaiList.Length - 1
                        If HokengaiList(i) Is Nothing Then Continue For
                        i更新件数 += 1
                        If Run.保険外サービスリストForm IsNot Nothing Then
                            If i更新件数 < Run.保険外サービスリストForm.MyNameList1.MySelectList1.List.Count Then
                                If HokengaiList(i).課金コード <> Run.保険外サービスリストForm.MyNameList1.MySelectList1.List(i更新件数).内部キー Then
                                    isRecordDel = True
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                    If isRecordDel Then
                        Renew保険外サービスリスト(, , , True)
                    Else
                        '更新があるけど行数は同じ場合
                        RefreshHokengaiList()
                    End If
                End If
            End If
            キャッシュ自動更新 = True
        ElseIf IsCash更新あり_課金情報 = en.キャッシュ更新状態.更新_レコード増減あり Then
            ' Records were added or removed, so the list is rebuilt in full.
            If Not isNoUpdate Then
                Call Renew保険外サービスリスト(, , , True)
            End If
            キャッシュ自動更新 = True
        End If
    End Function

    ''' <summary>
    ''' With isRenew False, cache changes are applied through キャッシュ自動更新. With True, that call only
    ''' consumes the flag, and a forced full renew follows.
    ''' </summary>
    Public Sub RenewCashAndHokengaiList(Optional ByVal isRenew As Boolean = False)
        キャッシュ自動更新(isRenew)
        If isRenew Then
            Call Renew保険外サービスリスト(, , , isRenew)
        End If
    End Sub
    '----------------------------------------------------------------------
    '   保険外サービスリスト更新
    '----------------------------------------------------------------------
    Public Sub Renew保険外サービスリスト(Optional ByVal iMajorNo As en.タブボタン_番号 = en.タブボタン_番号.非初期化, _
                                         Optional ByVal iMinorNo As en.タブシート_番号 = en.タブシート_番号.非初期化, _
                                         Optional ByVal iPageNo As Integer = -1, _
                                         Optional ByVal isRenew As Boolean = False)

        保険外サービスリスト_Init(Nothing)
        ' The active tab is part of the change check, because the type filter depends on
        ' Run.MajorNo.
        HokengaiListOptionRunNo = Run.MajorNo

        ' Moves a pending accepted click into the shared selection before rebuilding, so the row
        ' can be reselected afterwards.
        If Click保険外サービス_内部キー <> "" Then
            mFirstCare_共通情報.Selected保険外_更新Key = Click保険外サービス_内部キー
            Click保険外サービス_内部キー = ""
        End If

        If Run.保険外サービスリストForm Is Nothing Then
            Exit Sub
        End If

        ' isNeedRenew also updates the old* snapshot, so it must be called exactly once per renew.
        If Not isNeedRenew(isRenew) Then Exit Sub
        Dim mCtrl As MyNameList = Run.保険外サービスリストForm.MyNameList1
        If (mCtrl Is Nothing) Then
            MsgBox("MyNameListのインスタンスがNothing")
            If fc._IsDebug() Then Stop
        End If
        ' Negative arguments leave the current tab, sheet and page unchanged.
        If iMajorNo >= 0 Then Run.MajorNo = iMajorNo
        If iMinorNo >= 0 Then Run.MinorNo = iMinorNo
        If iPageNo >= 0 Then Run.PageNo = iPageNo

        With mCtrl
            make保険外サービスリスト()
            ' An empty control or a forced renew clears all rows and re-adds them. Otherwise
            ' existing rows are overwritten by index and extra rows are appended.
            If .ListCount() = 0 Or isRenew Then
                isRenew = True
                .ListClear()
            End If
            Dim ddd As cComboData
            .BeginUpdate()
            Dim Table1行番号 As Integer = 0
            Dim i取消行 As Integer = -1
            Dim i行数 As Integer = .ListCount

            Dim f As cデータ_登録_保険外サービス
            For Each f In HokengaiList
                If f IsNot Nothing Then
                    Dim s表示テキスト As String = f.課金名称
                    Dim iForeColor As Color = Color.Black
                    Dim i色 As Color = Run.Get背景色と枠色(Run.MajorNo)
                    ' Each row is keyed by the entry's 更新キー. This includes the Tab-prefixed header
                    ' keys that Disp行情報 and MyClicking check for.
                    ddd = New cComboData(" ", f.更新キー)
                    ddd.表示テキスト情報 = New List(Of cComboData.ComboTextItem)
                    Dim it As New cComboData.ComboTextItem
                    it.表示位置 = 2
                    it.表示色 = iForeColor
                    ' Formatting with an empty first argument leaves a leading space before the
                    ' name, which is cut to 15 characters.
                    it.表示テキスト = String.Format("{0} {1}", "", Mid(s表示テキスト, 1, 15))
                    ddd.表示テキスト情報.Add(it)
                    If isRenew Or Table1行番号 >= i行数 Then
                        .ListAdd(ddd)
                    Else
                        .ListUpd(Table1行番号, ddd)
                    End If
                    ' Remembers the row holding the shared selected key, so it can be reselected
                    ' after a full renew.
                    If f.更新キー = mFirstCare_共通情報.Selected保険外_更新Key Then i取消行 = Table1行番号
                    Table1行番号 += 1
                End If
            Next
            ' Removes control rows left over beyond the rows just written. For example, 20 old
            ' rows and 12 new rows delete rows 19 down to 12.
            If UBound(HokengaiList) - 1 < .ListCount Then
                For i As Integer = .ListCount - 1 To Table1行番号 Step -1
                    .ListDel(i)
                Next
            End If

            .EndUpdate()
            ' The selection is restored only after a full renew, because in-place updates keep the
            ' control's current index.
            If isRenew Then
                If i取消行 >= 0 Then
                    .ListIndex = i取消行
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Returns True when forced or when the reading, category, sort, month or tab option changed.
    ''' Yuko is copied but not compared, so its handler always passes isRenew.
    ''' </summary>
    Private Function isNeedRenew(ByVal isRenew As Boolean) As Boolean
        isNeedRenew = False
        If isRenew Then isNeedRenew = True
        If HokengaiListOptionYomi <> oldHokengaiListOptionYomi _
            OrElse HokengaiListOptionBunrui <> oldHokengaiListOptionBunrui _
            OrElse HokengaiListOptionCodeJun <> oldHokengaiListOptionCodeJun _
            OrElse HokengaiListOptionNengetu <> oldHokengaiListOptionNengetu _
            OrElse HokengaiListOptionRunNo <> oldHokengaiListOptionRunNo Then
            isNeedRenew = True
        End If
        oldHokengaiListOptionYomi = HokengaiListOptionYomi
        oldHokengaiListOptionBunrui = HokengaiListOptionBunrui
        oldHokengaiListOptionCodeJun = HokengaiListOptionCodeJun
        oldHokengaiListOptionNengetu = HokengaiListOptionNengetu
        oldHokengaiListOptionYuko = HokengaiListOptionYuko
        oldHokengaiListOptionRunNo = HokengaiListOptionRunNo
    End Function
    '----------------------------------------------------------------------
    '   「保険外サービス」リスト作成
    '----------------------------------------------------------------------
    Private Sub make保険外サービスリスト()
        ' Holds every cached item plus headers. When all reading rows are shown, 11 extra slots
        ' hold one header per row. When a single row is picked, at most one header is added.
        Dim wHokengaiList(UBound(mCashManager.mHokengaiService) + 2) As cデータ_登録_保険外サービス
        If 1 = HokengaiListOptionYomi Then ReDim wHokengaiList(UBound(mCashManager.mHokengaiService) + 11)
        Dim i追加件数 As Integer = -1
        Dim mYomi() As Boolean

        Dim i行番号 As Integer

        Dim YomiDaihyou() As String
        Dim bool対象データ As Boolean

        ' mYomi(r) records whether the header for reading row r has been emitted. Row 11 collects
        ' names whose first kana matches no YomiDaihyou entry, and names with an empty kana.
        ReDim mYomi(11)
        ReDim YomiDaihyou(10)

        mYomi(0) = False
        mYomi(1) = False
        mYomi(2) = False
        mYomi(3) = False
        mYomi(4) = False
        mYomi(5) = False
        mYomi(6) = False
        mYomi(7) = False
        mYomi(8) = False
        mYomi(9) = False
        mYomi(10) = False
        mYomi(11) = False

        YomiDaihyou(0) = ""
        YomiDaihyou(1) = "あいうえお"
        YomiDaihyou(2) = "かきくけこがぎぐげご"
        YomiDaihyou(3) = "さしすせそざじずぜぞ"
        YomiDaihyou(4) = "たちつてとだぢづでど"
        YomiDaihyou(5) = "なにぬねの"
        YomiDaihyou(6) = "はひふへほばびぶべぼぱぴぷぺぽ"
        YomiDaihyou(7) = "まみむめも"
        YomiDaihyou(8) = "やゆよ"
        YomiDaihyou(9) = "らりるれろ"
        YomiDaihyou(10) = "わ"

        HokengaiList全保険外サービス数 = 0

        Dim i読み行 As Integer = 0
        For i As Integer = 0 To mCashManager.mHokengaiService.Length - 1
            Dim hg As cデータ_登録_保険外サービス = mCashManager.mHokengaiService(i)
            If hg Is Nothing Then Continue For
            ' Searches from row 10 down to row 1 for the first kana, turned into full-width
            ' hiragana. For example, "カ" becomes "か", found in YomiDaihyou(2). If no row matches,
            ' the loop ends at 0.
            i読み行 = 10
            Do
                If "" = hg.名称カナ Then
                    i読み行 = 0
                    Exit Do
                End If
                If InStr(YomiDaihyou(i読み行), fc.s文字関係.To全角ひらがな(Mid(hg.名称カナ, 1, 1))) > 0 Then
                    Exit Do
                End If
                i読み行 += -1
            Loop While 1 <= i読み行
            ' Both an empty kana and a failed search end at 0, which is moved to the catch-all row
            ' 11.
            If i読み行 = 0 Then
                i読み行 = 11
            End If
            bool対象データ = True
            ' The validity, category and type filters come first. The footer total is counted
            ' before the reading filter is applied.
            If hg.有効フラグ <> HokengaiListOptionYuko Then bool対象データ = False
            If "" <> HokengaiListOptionBunrui Then
                If hg.分類 <> HokengaiListOptionBunrui Then bool対象データ = False
            End If
            ' The 各種登録情報 tab skips the type filter and lists both kinds.
            If Run.MajorNo = en.タブボタン_番号.各種登録情報 Then
            Else
                If HokengaiListOptionSyurui99 = True Then
                    If "1" <> Mid(hg.介護保険サービス種類との関連, 1, 1) Then
                        bool対象データ = False
                    Else
                        ' In service-provision mode, a "1" item must also belong to the office at
                        ' index 99 of 認証適用後のサービス種類別自社FK_事業所List; an empty FK is excluded.
                        If fc.Isサービス提供モード Then
                            If "" = hg.FK_サービス事業者 OrElse _
                                (hg.FK_サービス事業者 <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(99)) Then
                                bool対象データ = False
                            End If
                        End If
                    End If
                Else
                    If HokengaiListOptionSyurui99 = False Then
                        If "2" <> Mid(hg.介護保険サービス種類との関連, 1, 1) Then
                            bool対象データ = False
                        End If
                    End If
                End If
            End If
            If bool対象データ = True Then
                HokengaiList全保険外サービス数 += 1
            End If
            ' Keeps only the picked reading row, Yomi - 1; with Yomi 1 every row passes.
            If 1 < HokengaiListOptionYomi Then
                If i読み行 <= 0 Then
                    bool対象データ = False
                ElseIf HokengaiListOptionYomi <> 1 And i読み行 <> HokengaiListOptionYomi - 1 Then
                    bool対象データ = False
                End If
            End If
            If bool対象データ = True Then
                ' Headers are added only when not sorting by code. When showing all rows, the
                ' headers for every earlier row not yet emitted are added too, so an item goes
                ' under the latest header reached in cache order.
                If Not Run.保険外サービスリストForm.chkコード順.Checked Then
                    If Not mYomi(i読み行) Then
                        Dim wのデータ As New cデータ_登録_保険外サービス
                        Dim i開始行 As Integer = 1
                        If (1 = HokengaiListOptionYomi) Then
                            i開始行 = 1
                        Else
                            i開始行 = i読み行
                        End If
                        For i行番号 = i開始行 To i読み行
                            If mYomi(i行番号) = False Then
                                mYomi(i行番号) = True
                                i追加件数 += 1
                                wのデータ = New cデータ_登録_保険外サービス
                                With wのデータ
                                    ' The header key is Tab + kana + "行". For row 11, Mid returns
                                    ' "", giving Tab + "行", which Disp行情報 shows as "その他".
                                    .更新キー = Chr(9) & Mid("あかさたなはまやらわ", i行番号, 1) & "行"
                                End With
                                wHokengaiList(i追加件数) = wのデータ
                            End If
                        Next
                    End If
                End If
                i追加件数 += 1
                wHokengaiList(i追加件数) = hg
            End If
        Next i
        ' Code order: the array is cut to the used length and sorted by 課金コード through the parallel
        ' key array. An empty code sorts first, and no headers exist in this mode.
        If Run.保険外サービスリストForm.chkコード順.Checked Then

            ReDim Preserve wHokengaiList(i追加件数)

            Dim strKEY(UBound(wHokengaiList)) As String
            For i As Integer = 0 To wHokengaiList.Length - 1
                If wHokengaiList(i) Is Nothing Then Continue For
                If "" = wHokengaiList(i).課金コード Then
                    strKEY(i) = ""
                Else
                    strKEY(i) = wHokengaiList(i).課金コード
                End If
            Next
            Array.Sort(strKEY, wHokengaiList)
        Else
            ' When showing all rows, headers for rows that had no items are added at the end, so
            ' all 11 header rows appear.
            If 1 = HokengaiListOptionYomi Then
                For i行番号 = 1 To mYomi.Length - 1
                    If mYomi(i行番号) = False Then
                        i追加件数 += 1
                        Dim wのデータ As New cデータ_登録_保険外サービス
                        With wのデータ
                            .更新キー = Chr(9) & Mid("あかさたなはまやらわ", i行番号, 1) & "行"
                        End With
                        wHokengaiList(i追加件数) = wのデータ
                    End If
                Next
            End If
        End If

        ' Cuts the array to the used length; -1 leaves an empty array.
        ReDim Preserve wHokengaiList(i追加件数)

        Dim iコード名無適用件数 As Integer = 0
        '各行ごとに
        For i As Integer = UBound(wHokengaiList) To 0 Step -1
            If Chr(9) = Mid(wHokengaiList(i).更新キー, 1, 1) Then
                With wHokengaiList(i)
                    .更新キー = .更新キー & " " & CStr(iコード名無適用件数) & "件"
                End With
                iコード名無適用件数 = 0
            Else
                iコード名無適用件数 += 1
            End If
        Next
        Dim tNextBlRowNo As Integer = 0
        ' The finished rows are copied into a fresh HokengaiList, which replaces the previous
        ' array seen by Disp行情報 and Renew.
        ReDim HokengaiList(wHokengaiList.Length - 1)

        tNextBlRowNo = 0
        For i行番号 = 0 To wHokengaiList.Length - 1
            HokengaiList(tNextBlRowNo + i行番号) = wHokengaiList(i行番号)
        Next
    End Sub
    '------------------------------------
    '   看板
    '------------------------------------
    Public Sub 保険外サービスリスト_ヘッダ描画(ByVal sender As My3Dパネル, _
                             ByVal g As Drawing.Graphics, _
                             ByVal i表面色 As Color)
        ' Header strip: gradient background, a 2-pixel bottom line in the panel colour, and column
        ' titles at x 2 and x 90.
        fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height, Color.FromArgb(212, 216, 220), Color.FromArgb(228, 230, 233))
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, sender.Height - 2, sender.Width, sender.Height, i表面色, i表面色, 1)
        fc.gグラフィック関係.draw文字列(g, 2, 4, "コード", System.Drawing.Color.Black, "ＭＳ ゴシック", 9, True)
        fc.gグラフィック関係.draw文字列(g, 90, 4, "保険外サービス名称", System.Drawing.Color.Black, "ＭＳ ゴシック", 9, True)
    End Sub
    '------------------------------------
    '   フッタ
    '------------------------------------
    Public Sub 保険外サービスリスト_フッタ描画(ByVal sender As My3Dパネル, _
                             ByVal g As Drawing.Graphics, _
                             ByVal i表面色 As Color)
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, sender.Width, sender.Height, i表面色, i表面色, 1)
        Const 補正 As Integer = 8
        Dim s棚番号 As String = ""
        Dim sz As SizeF
        Dim fn As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        ' Right-aligns the total from make保険外サービスリスト, measured with the same font and an 8-pixel
        ' margin. The font is disposed after drawing.
        s棚番号 = "全保険外サービス数：" & Format(HokengaiList全保険外サービス数, "##,##0") & "件"
        sz = g.MeasureString(s棚番号, fn)
        fc.gグラフィック関係.draw文字列(g, sender.Width - CInt(sz.Width) - 補正, 4, s棚番号, System.Drawing.Color.Black, fn)
        fn.Dispose()
    End Sub

End Module
