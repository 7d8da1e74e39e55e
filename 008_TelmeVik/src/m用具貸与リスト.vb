''' <summary>
''' Keeps a window that lists rental welfare equipment. It builds the kind and provider combos from
''' the cached equipment records, filters those records, and groups them under kana-row heading
''' entries that carry item counts, then loads the result into the name-list control. The event
''' handlers write the public option fields, and isNeedRenew compares those fields with the private
''' old copies to decide whether Renew用具貸与リスト must rebuild. 用具貸与List is the built array, and Disp行情報
''' reads it by row index, so it must stay aligned with the list control's rows. 用具貸与リスト_Init must
''' create the form and wire the handlers before any other routine touches 用具貸与リストForm.
''' </summary>
Module m用具貸与リスト

    ''' <summary>
    ''' Snapshot of the options as of the last rebuild check, written only by isNeedRenew. The old
    ''' Yomi starts at -1 and the current one at 1, so the first check always reports a change.
    ''' </summary>
    Dim old用具貸与ListOptionYomi As Integer = -1
    Dim old用具貸与ListOptionNengetu As DateTime = Nothing
    Dim old用具貸与ListOptionYuko As Boolean = True
    Dim old用具貸与ListOption種類 As String = ""
    Dim old用具貸与ListOption事業所 As String = ""
    Dim old用具貸与ListOptionSyurui99 As Boolean
    Dim old用具貸与ListOptionRunNo As Integer
    Dim old用具貸与ListOptionCodeJun As Boolean

    Dim YOMI_KANA As String = "　あかさたなはまやらわ"
    ''' <summary>
    ''' A value of 1 lists every kana row, and a value N above 1 keeps only row N-1; for example 2
    ''' keeps row 1, the あ row.
    ''' </summary>
    Public 用具貸与ListOptionYomi As Integer = 1
    Public 用具貸与ListOptionNengetu As DateTime = Nothing
    Public 用具貸与ListOptionYuko As Boolean = True
    Public 用具貸与ListOption種類 As String = ""
    Public 用具貸与ListOption事業所 As String = ""
    Public 用具貸与ListOptionSyurui99 As Boolean = True
    Public 用具貸与ListOptionRunNo As Integer = 0
    Public 用具貸与ListOptionCodeJun As Boolean = True

    ''' <summary>
    ''' Holds data records and heading entries side by side, with a heading's 登録コード starting with
    ''' vbTab. There is exactly one element per list row, and none is Nothing after make用具貸与リスト.
    ''' </summary>
    Public 用具貸与List() As cデータ_登録_用具貸与
    ''' <summary>
    ''' Counts the records that pass every filter except the kana-row one, and the footer shows this
    ''' number.
    ''' </summary>
    Public 用具貸与List全用具貸与数 As Integer
    Public 優先用具貸与List() As List(Of cデータ_登録_用具貸与)

    Dim m選択済_分類データ As cComboData
    Dim m選択済_提供事業所データ As cComboData
    ''' <summary>
    ''' Key of the row the user just clicked. Disp行情報 draws that row as selected, and Renew用具貸与リスト
    ''' moves the key into the shared Selected福祉用具Key and clears it.
    ''' </summary>
    Public Click用具貸与_内部キー As String

    ''' <summary>
    ''' Set while the shared click handler runs, so that a click raised again from inside it is
    ''' ignored.
    ''' </summary>
    Dim mIs再帰呼び出し回避 As Boolean = False


#Region " 初期化・イベント追加・・・"

    ''' <summary>
    ''' Creates the form and wires its handlers only on the first call, but rebuilds both filter
    ''' combos on every call. The combo argument is replaced by the form's own combo, so
    ''' Renew用具貸与リスト can pass Nothing.
    ''' </summary>
    Sub 用具貸与リスト_Init(ByVal cmb貸与品の種類 As ComboBox)

        If 用具貸与リストForm Is Nothing Then
            '初期状態想定
            '１．あ行優先
            '２．全無効
            '３．全件
            用具貸与リストForm = New f用具貸与リスト
            用具貸与リストForm.Icon = fc.iアイコン関係.Getアイコン()
            用具貸与リストForm.Tag = en.XXリスト表示.福祉用具貸与リスト.ToString() 'Enumにすると、見通し拡張しにくい

            'コレクション等へのプロパティ追加
            Call AddHandlerSub_用具貸与リストForm()
            XXリストForm_リスト.Add(用具貸与リストForm)

            ' Registers Show用具貸与リスト so that the shared list machinery can show or hide this
            ' window.
            XXリストForm_Show_リスト.Add(AddressOf m用具貸与リスト.Show用具貸与リスト)

        End If


        cmb貸与品の種類 = 用具貸与リストForm.cmb貸与品の種類
        Call make貸与品の種類コンボ( _
                cmb貸与品の種類)

        Dim cmb提供事業所 As ComboBox
        cmb提供事業所 = 用具貸与リストForm.cmb提供事業所
        Call make提供事業所コンボ( _
                cmb提供事業所)

    End Sub

    ''' <summary>
    ''' Thirteen names whose positions match the kind codes 1001 to 1013 minus 1001.
    ''' </summary>
    Private ReadOnly Property 貸与品の種類() As String()
        Get
            Return New String() _
        { _
            "車いす", _
            "車いす付属品", _
            "特殊寝台", _
            "特殊寝台付属品", _
            "床ずれ防止用具", _
            "体位変換器", _
            "手すり", _
            "スロープ", _
            "歩行器", _
            "歩行補助つえ", _
            "徘徊感知機器", _
            "移動用リフト", _
            "自動排泄処理装置" _
        }
        End Get
    End Property

    ''' <summary>
    ''' Maps a kind code to its name by offset, so "1003" gives 特殊寝台. Any code outside 1001..1013
    ''' gives an empty string.
    ''' </summary>
    Public Function get貸与品の種類_名称(ByVal 貸与品の種類コード As String) As String

        Dim コード As Integer = ToInt(貸与品の種類コード, False)


        If 1001 <= コード AndAlso コード <= 1013 Then
            Return m用具貸与リスト.貸与品の種類(コード - 1001)
        Else
            Return ""
        End If


    End Function

    ''' <summary>
    ''' Lists only the kinds that appear on valid cached records, ordered by code and headed by an
    ''' "all" entry whose key is empty.
    ''' </summary>
    Private Sub make貸与品の種類コンボ(ByVal combo As ComboBox)
        ' The current selection is read before Items.Clear drops it, so it can be restored by key
        ' afterwards.
        Dim cd選択済分類 As cComboData = TryCast(combo.SelectedItem, cComboData)

        Dim cSql貸与品の種類 As New cSqlString
        For i As Integer = 0 To mCashManager.m用具貸与List.Length - 1


            'オブジェクトが、なければ、
            If mCashManager.m用具貸与List(i) Is Nothing Then
            Else
                If mCashManager.m用具貸与List(i).有効フラグ = True Then
                    cSql貸与品の種類.Add(mCashManager.m用具貸与List(i).貸与品の種類, True, "", ",", "")
                End If
            End If

        Next

        ' The collected kind codes come back as one comma-joined text and are split into an array
        ' for matching.
        Dim s貸与品の種類() As String = Split(cSql貸与品の種類.Text("", True, False), ",")
        combo.Items.Clear()
        combo.Items.Add(New cComboData("(全ての貸与品の種類)", ""))

        ' The outer loop walks codes 1001 upward, so the combo follows code order rather than
        ' cache order. Collected values outside 1001..1013 never match and are left out.
        For i As Integer = 0 To 貸与品の種類.Length - 1
            Dim コード As Integer = 1001 + i

            For Each str貸与品の種類 As String In s貸与品の種類
                If 1001 <= ToInt(str貸与品の種類, False) AndAlso ToInt(str貸与品の種類, False) <= 1013 AndAlso ToInt(str貸与品の種類, False) = コード Then
                    Dim cd As New cComboData(貸与品の種類(i), str貸与品の種類)
                    combo.Items.Add(cd)
                Else

                End If
            Next

        Next

        ' Restores the earlier choice by 内部キー. If that key is gone, nothing is selected, and the
        ' SelectedIndexChanged handler ignores index -1.
        If Not cd選択済分類 Is Nothing Then

            For Each cd As cComboData In combo.Items

                If cd.内部キー = cd選択済分類.内部キー Then
                    combo.SelectedItem = cd
                    Exit For
                Else

                End If

            Next

        Else
            combo.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Lists the providers of valid records that have a non-empty 事業所番号. Each item shows the number
    ''' followed by a name, and the provider PK serves as its key.
    ''' </summary>
    Private Sub make提供事業所コンボ(ByVal combo As ComboBox)

        Dim cd選択済事業所 As cComboData = TryCast(combo.SelectedItem, cComboData)

        Dim cSql提供事業所 As New cSqlString
        For i As Integer = 0 To mCashManager.m用具貸与List.Length - 1


            'オブジェクトが、なければ、
            If mCashManager.m用具貸与List(i) Is Nothing Then
            Else
                If mCashManager.m用具貸与List(i).有効フラグ = True Then
                    Dim c事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.m用具貸与List(i).FK_サービス事業者)
                    If "" <> c事業所.事業所番号 Then
                        ' The 事業所番号 goes in as the extra value, which is then used as the sort
                        ' key.
                        cSql提供事業所.Add(mCashManager.m用具貸与List(i).FK_サービス事業者, True, "'", ",", c事業所.事業所番号)
                    Else
                        'excel用紐付けされていない事業所は含めない
                    End If


                End If
            End If

        Next

        If cSql提供事業所.IsEmpty Then

        Else
            ' Sorts the provider keys by their 事業所番号, so items appear in number order. The sort is
            ' skipped when nothing was collected.
            System.Array.Sort(cSql提供事業所.ExtraList, cSql提供事業所.List)
        End If
        combo.Items.Clear()
        combo.Items.Add(New cComboData("(全ての提供事業所)", ""))
        For Each Str提供事業所 As String In cSql提供事業所.List

            Dim c提供事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Str提供事業所)
            If "" <> c提供事業所.事業所番号 Then
                Dim cd提供事業所 As New cComboData(c提供事業所.事業所番号 & " " & c提供事業所.GetKobetuMeisyo(17), c提供事業所.PK_サービス事業者)
                combo.Items.Add(cd提供事業所)
            Else
                'excel用紐付けされていない事業所は含めない
            End If
        Next

        If Not cd選択済事業所 Is Nothing Then

            For Each cd As cComboData In combo.Items

                If cd.内部キー = cd選択済事業所.内部キー Then
                    combo.SelectedItem = cd
                    Exit For
                Else

                End If

            Next

        Else
            combo.SelectedIndex = 0
        End If

        ' Widens the drop-down beyond the control so that long provider names fit.
        combo.DropDownWidth = 300


    End Sub


    ''' <summary>
    ''' Forces a full list rebuild, then shows or hides the window. The controls stay hidden while
    ''' the form changes and only some are shown again; the arrow buttons and the code-order box
    ''' stay hidden.
    ''' </summary>
    Public Sub Show用具貸与リスト(ByVal isVisible As Boolean, Optional ByVal is閉じるボタン有効 As Boolean = False)


        If 用具貸与リストForm Is Nothing Then


            Exit Sub
        End If

        Call m用具貸与リスト.Renew用具貸与リスト(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)

        With 用具貸与リストForm
            .MyBtnLeft.Visible = False
            .MyBtnRight.Visible = False
            .chk無効.Visible = False
            .chkコード順.Visible = False
            .cmb貸与品の種類.Visible = False
            .lbl貸与品の種類.Visible = False
            .MyNameList1.Visible = False
            .Is閉じるボタン有効 = is閉じるボタン有効

            .Visible = isVisible

            If isVisible = False Then
                .TopMost = False
            Else
                .Icon = fc.iアイコン関係.Getアイコン()
                ' The size and position are set only on the first show, and later shows keep
                ' wherever the user moved the window.
                If Is用具貸与リスト座標初期化済み = False Then

                    Is用具貸与リスト座標初期化済み = True
                    .Width = 250
                    .Height = 663

                    Dim p As Point
                    With メインフレームForm
                        ' System metric 32 is SM_CXFRAME. With the main form at Left 0 and Width
                        ' 1000, a frame of 4, 職員リストForm 250 wide and a work-area right edge at
                        ' 1200, X = min(1254, 1200) - 250 = 950. The window therefore sits right
                        ' of the main form but is pulled back inside the screen.
                        p.X = Math.Min(.Left + .Width + Win32API.GetSystemMetrics(32) * 1 + 職員リストForm.Width _
                                                        , My.Computer.Screen.WorkingArea.Left + My.Computer.Screen.WorkingArea.Width _
                                                        ) - 職員リストForm.Width
                        p.Y = .Top + 70 - My.Computer.Screen.WorkingArea.Top
                    End With
                    .Location = p

                End If

            End If
            .chk無効.Visible = True
            .cmb貸与品の種類.Visible = True
            .lbl貸与品の種類.Visible = True
            .MyNameList1.Visible = True
        End With

    End Sub
    ''' <summary>
    ''' Owner-draw callback for one list row, where Index is also the position in 用具貸与List. Heading
    ''' entries are drawn as a gradient bar with the label and count; data rows get a background
    ''' that depends on their state, plus the product name.
    ''' </summary>
    Public Sub Disp行情報(ByVal sender As MyButton, ByVal Index As Integer, ByVal g As Graphics, ByVal Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef isNoDisp As Boolean)

        Dim f As cデータ_登録_用具貸与

        isNoDisp = True
        With cd
            ' A key starting with vbTab marks a heading that make用具貸与リスト built, such as vbTab &
            ' "か行 3件".
            If vbTab = Mid(.内部キー, 1, 1) Then

                isNoDisp = True 'Disp行情報中でextraの表示を行っている

                Dim s見出し As String = Mid(.内部キー, 2)
                ' The catch-all row 11 has no kana letter, so its key starts with "行" and is shown
                ' as "その他". For example, "行 2件" becomes "その他 2件".
                If "行" = Mid(s見出し, 1, 1) Then
                    s見出し = "その他" + Mid(s見出し, 2)

                End If
                Dim sKensu As String = ""


                ' Splits at the first space, so that "か行 3件" draws "か行 " at x 10 and " 3件" at x
                ' 60.
                If InStr(s見出し, " ") > 0 Then

                    sKensu = Mid(s見出し, InStr(s見出し, " "))

                    s見出し = Mid(s見出し, 1, InStr(s見出し, " "))
                End If
                fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height - 1 - 0, Color.FromArgb(212, 216, 220), Color.FromArgb(228, 230, 233))
                fc.gグラフィック関係.draw直線(g, 0, sender.Height - 1, sender.Width, sender.Height - 1, Color.FromArgb(0, 153, 255), 1)

                fc.gグラフィック関係.draw文字列(g, 10, 2, s見出し, Color.Black, "ＭＳ ゴシック", 9, True)
                fc.gグラフィック関係.draw文字列(g, 60, 2, sKensu, Color.Black, "ＭＳ ゴシック", 9, False)
                Exit Sub
            End If

        End With

        ' This is valid only because Renew用具貸与リスト adds exactly one row per non-Nothing element in
        ' array order.
        f = m用具貸与リスト.用具貸与List(Index + 0)
        Dim st表示状態 As en.ボタン_表示状態 = Status
        ' The row being clicked is painted as selected even before the list control updates its
        ' own selection.
        If Click用具貸与_内部キー = cd.内部キー Then
            st表示状態 = en.ボタン_表示状態.選択
        End If

        Dim BackColor As Color = Color.FromArgb(247, 250, 254)
        Dim MozisyoColor As Color = Color.Black

        Select Case st表示状態
            Case en.ボタン_表示状態.通常
            Case en.ボタン_表示状態.選択
                BackColor = Color.FromArgb(192, 192, 192)
                MozisyoColor = Color.White
            Case en.ボタン_表示状態.フォーカス
                BackColor = Color.FromArgb(225, 241, 253)
        End Select

        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, sender.Width, sender.Height, BackColor, BackColor, 1)

        Dim x As Integer = 2


        Dim y As Integer = 2, c As Color = Color.Black
        Dim sTmp As String = f.商品名
        fc.gグラフィック関係.draw文字列(g, x, y, sTmp, c, "", 0, False)

        x = 0
        sTmp = ""
        MozisyoColor = Color.Black
        If Status <> en.ボタン_表示状態.選択 Then
            MozisyoColor = Run.Get背景色と枠色(MajorNo)
        End If
        fc.gグラフィック関係.draw文字列(g, x, y, sTmp, MozisyoColor, "ＭＳ ゴシック", 9, False)


    End Sub


#End Region

#Region " 関数 "
    ''' <summary>
    ''' Called only when the form is first created, so each handler is attached once.
    ''' </summary>
    Public Sub AddHandlerSub_用具貸与リストForm()

        With 用具貸与リストForm
            AddHandler .MyNameList1._MyClicking _
                    , AddressOf m用具貸与リスト.用具貸与リストForm_MyClicking

            AddHandler .MyNameList1._MyClick _
                    , AddressOf m用具貸与リスト.用具貸与リストForm_MyClick

            AddHandler .MyNameList1._MySelectYomi _
                    , AddressOf m用具貸与リスト.用具貸与リストForm_MySelectYomi

            AddHandler .chk無効.Click _
                    , AddressOf m用具貸与リスト.用具貸与リストForm_無効_Click

            AddHandler .cmb貸与品の種類.SelectedIndexChanged _
                    , AddressOf m用具貸与リスト.用具貸与リストForm_cmb分類_Click

            AddHandler .cmb提供事業所.SelectedIndexChanged _
                    , AddressOf m用具貸与リスト.用具貸与リストForm_cmb提供事業所_Click

            AddHandler .chkコード順.Click _
                    , AddressOf m用具貸与リスト.用具貸与リストForm_コード順_Click

        End With

    End Sub


    ''' <summary>
    ''' Cancels clicks on heading rows, then lets the client class veto the click. Only when the
    ''' click is allowed does it record the clicked key.
    ''' </summary>
    Private Sub 用具貸与リストForm_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData, ByRef クリック直前のObj As cComboData, ByRef クリックされようとしているObj As cComboData)
        If クライアントClass Is Nothing Then
            Exit Sub
        End If
        If vbTab = Mid(クリックされようとしているObj.内部キー, 1, 1) Then
            isCancel = True
            Exit Sub
        End If

        クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)

        If isCancel = True Then Exit Sub

        If obj Is Nothing Then
            'ほかのリストでその他のところをクリックしたら、いったん解除する
        Else
            Click用具貸与_内部キー = obj.内部キー
        End If


    End Sub

    ''' <summary>
    ''' Forwards the selection to the client class only when the key differs from the shared
    ''' selected key. The flag blocks re-entry while that call runs.
    ''' </summary>
    Private Sub 用具貸与リストForm_MyClick(ByVal Index As Integer, ByRef obj As cComboData)
        If クライアントClass Is Nothing Then
            Exit Sub
        End If

        If mIs再帰呼び出し回避 Then
            Exit Sub
        End If
        mIs再帰呼び出し回避 = True


        If mFirstCare_共通情報.Selected福祉用具Key = obj.内部キー Then


            'すでに選択されてる場合
            'RaiseEventは起こさない

        Else
            mFirstCare_共通情報.Selected福祉用具Key = obj.内部キー
            クライアントClass.カテゴリ別共通リスト_Click(obj.内部キー)
        End If

        mIs再帰呼び出し回避 = False

    End Sub


    ''' <summary>
    ''' Stores the kana-row index from the selector and forces a full rebuild.
    ''' </summary>
    Private Sub 用具貸与リストForm_MySelectYomi(ByVal Index As Integer)
        用具貸与ListOptionYomi = Index
        Renew用具貸与リスト(, , , True)
    End Sub
    ''' <summary>
    ''' Ignores events while the combo is hidden, since Show hides it during refresh, and also
    ''' ignores events with no selection. It rebuilds only when the kind key actually changed.
    ''' </summary>
    Private Sub 用具貸与リストForm_cmb分類_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim c As ComboBox = sender
        If c.Visible = False Or 0 > c.SelectedIndex Then

            Exit Sub
        End If

        m選択済_分類データ = c.SelectedItem

        Dim s種類 As String
        s種類 = m選択済_分類データ.内部キー

        If s種類 <> 用具貸与ListOption種類 Then
            用具貸与ListOption種類 = s種類

            Renew用具貸与リスト(, , , True)
        Else

        End If

    End Sub

    ''' <summary>
    ''' Works like the kind handler. An empty key, from the "all" item, turns the provider filter
    ''' off in make用具貸与リスト.
    ''' </summary>
    Private Sub 用具貸与リストForm_cmb提供事業所_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim c As ComboBox = sender
        If c.Visible = False Or 0 > c.SelectedIndex Then
            Exit Sub
        End If

        m選択済_提供事業所データ = c.SelectedItem

        Dim s事業所 As String
        s事業所 = m選択済_提供事業所データ.内部キー

        If s事業所 <> 用具貸与ListOption事業所 Then
            用具貸与ListOption事業所 = s事業所

            Renew用具貸与リスト(, , , True)
        Else

        End If

    End Sub
    ''' <summary>
    ''' The option stores the inverse of the check state. make用具貸与リスト, however, reads
    ''' chkコード順.Checked directly.
    ''' </summary>
    Sub 用具貸与リストForm_コード順_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim c As CheckBox = sender
        If c.Visible = False Then
            Exit Sub
        End If


        Dim b As Boolean = Not c.Checked
        If b <> 用具貸与ListOptionCodeJun Then

            用具貸与ListOptionCodeJun = b
            Renew用具貸与リスト(, , , True)
        Else

        End If
    End Sub
    ''' <summary>
    ''' Checking the box sets Yuko to False. Because make用具貸与リスト keeps records whose 有効フラグ equals
    ''' Yuko, a checked box lists only invalid records.
    ''' </summary>
    Private Sub 用具貸与リストForm_無効_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim c As CheckBox = sender
        If c.Visible = False Then
            Exit Sub
        End If


        Dim b As Boolean = Not c.Checked
        If b <> 用具貸与ListOptionYuko Then

            用具貸与ListOptionYuko = b
            Renew用具貸与リスト(, , , True)
        Else

        End If
    End Sub
    ''' <summary>
    ''' Selects the displayed row whose key matches and records it as the shared selection. When no
    ''' row matches, it clears all selection state instead.
    ''' </summary>
    Public Sub Select用具貸与List(ByVal i用具貸与_更新キー As String)

        For i As Integer = 0 To 用具貸与リストForm.MyNameList1.MySelectList1.List.Count - 1


            Dim cd As cComboData = 用具貸与リストForm.MyNameList1.MySelectList1.List(i)
            If cd.内部キー = i用具貸与_更新キー Then
                用具貸与リストForm.MyNameList1.MySelectList1.ListIndex = i
                mFirstCare_共通情報.Selected福祉用具Key = i用具貸与_更新キー
                Exit Sub
            End If
        Next
        UnSelect用具貸与List()

    End Sub

    ''' <summary>
    ''' Clears the pending click key, the list index and the shared key together, so no stale key
    ''' can reselect a row on the next rebuild.
    ''' </summary>
    Public Sub UnSelect用具貸与List()

        Click用具貸与_内部キー = ""
        用具貸与リストForm.MyNameList1.MySelectList1.ListIndex = -1
        mFirstCare_共通情報.Selected福祉用具Key = ""
    End Sub

    ''' <summary>
    ''' Replaces each element with the cache's current record for the same 登録コード, keeping the order.
    ''' It then repaints, so the row count and positions stay unchanged.
    ''' </summary>
    Public Sub Refresh用具貸与List()

        For i As Integer = 0 To 用具貸与List.Length - 1

            If 用具貸与List(i) Is Nothing Then


            Else
                用具貸与List(i) = mCashManager.Get用具貸与情報(用具貸与List(i).登録コード)

            End If

        Next
        用具貸与リストForm.MyNameList1.Refresh()
    End Sub

    ''' <summary>
    ''' Returns True when the cache reported any change, even if isNoUpdate suppressed the refresh.
    ''' When the record set changed, it chooses between a cheap repaint and a full rebuild.
    ''' </summary>
    Public Function キャッシュ自動更新(ByVal isNoUpdate As Boolean) As Boolean
        Dim ret As Boolean = False

        Dim isUpdate As en.キャッシュ更新状態 = mCashManager.IsCash更新あり_用具貸与
        ' The flag is reset at once, so each cache change is handled only one time.
        mCashManager.IsCash更新あり_用具貸与 = en.キャッシュ更新状態.更新なし

        If isUpdate = en.キャッシュ更新状態.更新あり Then

            If isNoUpdate = False Then

                Dim b As Integer = 用具貸与List.Length
                make用具貸与リスト()


                ' A changed element count means rows shifted, so the list is fully rebuilt.
                If b <> 用具貸与List.Length Then
                    Renew用具貸与リスト(, , , True)
                Else
                    Dim Is全変更 As Boolean = False
                    Dim n As Integer = -1
                    ' Compares each element's key with the displayed row at the same position. For
                    ' example, if row 3 now holds a different 登録コード, a full rebuild follows; if
                    ' every key still matches, only the contents are refreshed.
                    For i As Integer = 0 To 用具貸与List.Length - 1

                        'オブジェクトが、なければ、
                        If 用具貸与List(i) Is Nothing Then
                            GoTo nextI
                        End If

                        n += 1

                        If Not (用具貸与リストForm Is Nothing) Then

                            ' Positions beyond the rows now displayed are not compared.
                            If n < 用具貸与リストForm.MyNameList1.MySelectList1.List.Count _
                                    AndAlso 用具貸与List(i).登録コード <> 用具貸与リストForm.MyNameList1.MySelectList1.List(n).内部キー Then
                                Is全変更 = True
                                Exit For

                            End If
                        End If
nextI:

                    Next
                    If Is全変更 = True Then
                        Renew用具貸与リスト(, , , True)
                    Else
                        Refresh用具貸与List()
                    End If

                End If
            End If
            ret = True
        ElseIf isUpdate = en.キャッシュ更新状態.更新_レコード増減あり Then

            If isNoUpdate = False Then

                Renew用具貸与リスト(, , , True)
            End If
            ret = True
        Else
            '変わりないとき、何もしない
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Passes isRenew as isNoUpdate. When isRenew is True, the cache check only clears the flag and
    ''' the forced rebuild follows; when it is False, the cache check does any needed refresh
    ''' itself.
    ''' </summary>
    Public Sub RenewCashAnd用具貸与List(Optional ByVal isRenew As Boolean = False)

        キャッシュ自動更新(isRenew)
        If isRenew Then
            Renew用具貸与リスト(, , , isRenew)
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the array and loads it into the list. When isRenew is set or the list is empty, it
    ''' clears the list and adds rows; otherwise it overwrites rows in place and trims the surplus.
    ''' </summary>
    Public Sub Renew用具貸与リスト(Optional ByVal iMajorNo As en.タブボタン_番号 = en.タブボタン_番号.非初期化 _
                , Optional ByVal iMinorNo As en.タブシート_番号 = en.タブシート_番号.非初期化 _
                , Optional ByVal iPageNo As Integer = -1 _
                , Optional ByVal isRenew As Boolean = False _
                )

        ' Also rebuilds both combos, which keep their selections by key.
        Call 用具貸与リスト_Init(Nothing)

        用具貸与ListOptionRunNo = MajorNo

        ' Turns a pending click into the shared selection, so that the rebuild can reselect that
        ' row.
        If m用具貸与リスト.Click用具貸与_内部キー <> "" Then
            mFirstCare_共通情報.Selected福祉用具Key = m用具貸与リスト.Click用具貸与_内部キー
            m用具貸与リスト.Click用具貸与_内部キー = ""
        End If

        If 用具貸与リストForm Is Nothing Then
            '初期状態想定
            '１．あ行優先
            '２．全無効
            '３．全件
            Exit Sub
        End If

        ' isNeedRenew also updates the snapshot, so repeated calls with unchanged options return
        ' here.
        If isNeedRenew(isRenew) = False Then
            Exit Sub
        End If

        Dim myNameList As MyNameList = 用具貸与リストForm.MyNameList1


        '------------------------------------------------------
        '項目の設定

        If myNameList Is Nothing Then
            MsgBox("MyNameListのインスタンスがNothing")
            If fc._IsDebug() Then Debugger.Break()
        End If

        ' Values below zero leave the current number unchanged.
        If CInt(iMajorNo) >= 0 Then MajorNo = iMajorNo
        If CInt(iMinorNo) >= 0 Then MinorNo = iMinorNo
        If iPageNo >= 0 Then PageNo = iPageNo


        With myNameList


            '----------------------------------------------------------------
            '読み込み
            make用具貸与リスト()

            '--------------------------------------------------------------
            '項目の設定

            If .ListCount = 0 Or isRenew Then
                ' An empty list is treated as a forced rebuild, so every row is added rather than
                ' updated.
                isRenew = True
                .ListClear()
            End If
            .BeginUpdate()

            Dim id As Integer = 0
            Dim Select表示Index As Integer = -1
            ' Rows at positions below this starting count are overwritten in place, and later
            ' positions are appended.
            Dim ExcelCount As Integer = .ListCount

            For Each f As cデータ_登録_用具貸与 In 用具貸与List

                If f Is Nothing Then

                Else
                    Dim s表示テキスト As String = f.商品名
                    Dim c As Color = Color.Black
                    Dim color背景色と枠色 As Color

                    color背景色と枠色 = Run.Get背景色と枠色(MajorNo)

                    Dim cd As New cComboData(" ", f.登録コード)
                    cd.表示テキスト情報 = New List(Of cComboData.ComboTextItem)

                    Dim cit表示テキストInfo As New cComboData.ComboTextItem
                    cit表示テキストInfo.表示位置 = 2
                    cit表示テキストInfo.表示色 = c
                    ' The format inserts a leading space and keeps at most 15 characters, so a
                    ' 20-character name shows only its first 15.
                    cit表示テキストInfo.表示テキスト = String.Format("{0} {1}", "", Mid(s表示テキスト, 1, 15))
                    cd.表示テキスト情報.Add(cit表示テキストInfo)

                    If isRenew Or id >= ExcelCount Then
                        .ListAdd(cd)
                    Else
                        .ListUpd(id, cd)
                    End If
                    ' The index of the shared selected key is remembered, but it is applied only
                    ' after a full rebuild.
                    If f.登録コード = mFirstCare_共通情報.Selected福祉用具Key Then

                        Select表示Index = id

                    End If
                    id += 1

                End If

            Next

            ' Deletes surplus rows from the end so that indexes stay valid. For example, with 10
            ' old rows and 6 new elements (UBound 5), 4 < 10 holds and rows 9 down to 6 are
            ' removed.
            If UBound(用具貸与List) - 1 < .ListCount Then
                For i As Integer = .ListCount - 1 To id Step -1
                    .ListDel(i)
                Next

            End If

            .EndUpdate()

            If isRenew Then

                If Select表示Index >= 0 Then
                    .ListIndex = Select表示Index
                Else
                    'スルー
                End If
            End If


        End With


    End Sub
    ''' <summary>
    ''' Returns True when forced, or when the reading row, kind, provider, code order, month or run
    ''' number differs from the snapshot. It then copies all the options into the snapshot. Yuko is
    ''' copied but not compared, and its handler forces the rebuild instead.
    ''' </summary>
    Private Function isNeedRenew(ByVal isRenew As Boolean) As Boolean

        Dim leb用具貸与ListOptionYomi As Boolean = False

        If isRenew Then
            leb用具貸与ListOptionYomi = True
        End If

        If 用具貸与ListOptionYomi <> old用具貸与ListOptionYomi _
                OrElse 用具貸与ListOption種類 <> old用具貸与ListOption種類 _
            Then
            leb用具貸与ListOptionYomi = True

        ElseIf 用具貸与ListOption事業所 <> old用具貸与ListOption事業所 Then
            leb用具貸与ListOptionYomi = True

        ElseIf 用具貸与ListOptionCodeJun <> old用具貸与ListOptionCodeJun Then
            leb用具貸与ListOptionYomi = True

        ElseIf 用具貸与ListOptionNengetu <> old用具貸与ListOptionNengetu Then
            leb用具貸与ListOptionYomi = True

        ElseIf 用具貸与ListOptionRunNo <> old用具貸与ListOptionRunNo Then
            leb用具貸与ListOptionYomi = True

        End If


        old用具貸与ListOptionYomi = 用具貸与ListOptionYomi
        old用具貸与ListOption種類 = 用具貸与ListOption種類
        old用具貸与ListOption事業所 = 用具貸与ListOption事業所
        old用具貸与ListOptionCodeJun = 用具貸与ListOptionCodeJun
        old用具貸与ListOptionNengetu = 用具貸与ListOptionNengetu
        old用具貸与ListOptionYuko = 用具貸与ListOptionYuko
        old用具貸与ListOptionRunNo = 用具貸与ListOptionRunNo

        Return leb用具貸与ListOptionYomi

    End Function

#End Region

#Region " 関数(Private)・・・"
    ''' <summary>
    ''' Builds 用具貸与List from the cache. It assigns each record a kana row, applies the filters,
    ''' inserts heading entries unless the code-order box is checked, and appends a count to each
    ''' heading.
    ''' </summary>
    Private Sub make用具貸与リスト()


        Dim cd那行() As cデータ_登録_用具貸与
        ' Leaves spare room for headings, and when every row is listed (Yomi 1) adds room for up
        ' to 11 of them.
        ReDim cd那行(UBound(mCashManager.m用具貸与List) + 2)


        If 1 = 用具貸与ListOptionYomi Then

            ReDim cd那行(UBound(mCashManager.m用具貸与List) + 11)

        End If
        Dim i抽出数 As Integer = -1
        ' Flags for rows 0 to 11 that record whether a row's heading entry has been added yet.
        Dim b行_行数() As Boolean = New Boolean() {False, False, False, False, False, False, False, False, False, False, False, False}
        Dim ID As Integer
        Dim s行() As String = New String() {"" _
                                            , "あいうえお" _
                                            , "かきくけこがぎぐげご" _
                                            , "さしすせそざじずぜぞ" _
                                            , "たちつてとだぢづでど" _
                                            , "なにぬねの" _
                                            , "はひふへほばびぶべぼぱぴぷぺぽ" _
                                            , "まみむめも" _
                                            , "やゆよ" _
                                            , "らりるれろ" _
                                            , "わ" _
                                         }

        '-------------------------------------------------------------------
        '抽出リストの初期化
        用具貸与List全用具貸与数 = 0

        Dim 行 As Integer = 0
        For I As Integer = 0 To mCashManager.m用具貸与List.Length - 1

            Dim f As cデータ_登録_用具貸与 = mCashManager.m用具貸与List(I)
            If f Is Nothing Then
                GoTo NEXTI
            End If
            '----------------------------------------------------------------------------
            '行の決定

            行 = 10
            ' Searches rows 10 down to 1 for the first kana of the reading, converted to
            ' full-width hiragana. For example, "ガ" becomes "が", which is found in row 2. An empty
            ' reading or a kana with no match ends at 0 and becomes row 11.
            Do
                If "" = f.商品名_カナ Then
                    行 = 0
                    Exit Do
                End If
                If InStr(s行(行), fc.s文字関係.To全角ひらがな(Mid(f.商品名_カナ, 1, 1))) > 0 Then

                    Exit Do
                End If
                行 -= 1
            Loop While 行 >= 1
            If 行 = 0 Then
                行 = 11
            End If


            Dim b積載条件 As Boolean = True
            ' On the plan tab for welfare equipment, only records of the own company's 17-digit
            ' provider are kept.
            If MinorNo = en.タブシート_番号.提供サービス計画書_福祉用具 Then
                With mCashManager.Get自社情報()
                    If f.FK_サービス事業者 <> .自己_PK_事業所_17 Then
                        b積載条件 = False
                    End If
                End With
            End If

            ' Keeps only records whose valid flag equals the option, so valid and invalid records
            ' are never listed together.
            If f.有効フラグ <> 用具貸与ListOptionYuko Then

                b積載条件 = False
            Else

            End If

            If "" <> 用具貸与ListOption種類 _
                    AndAlso f.貸与品の種類 <> 用具貸与ListOption種類 Then
                b積載条件 = False
            Else

            End If

            If "" <> 用具貸与ListOption事業所 _
                    AndAlso f.FK_サービス事業者 <> 用具貸与ListOption事業所 Then
                b積載条件 = False
            Else

            End If

            If b積載条件 Then
                用具貸与List全用具貸与数 += 1
            End If

            ' Applied after the total is counted, so the footer total ignores the kana-row filter.
            If 1 < 用具貸与ListOptionYomi Then
                If 行 <= 0 OrElse Not (用具貸与ListOptionYomi = 1 Or 行 = 用具貸与ListOptionYomi - 1) Then
                    b積載条件 = False
                End If
            Else
            End If


            If b積載条件 Then


                If Not 用具貸与リストForm.chkコード順.Checked Then
                    ' At the first record of a row, adds headings for this row and for any earlier
                    ' rows not yet headed. Records are appended in cache order, so they fall under
                    ' the right heading only when the cache is ordered by reading.
                    If b行_行数(行) = False Then

                        Dim cs行 As New cデータ_登録_用具貸与
                        Dim i開始行 As Integer = 1
                        If 1 = 用具貸与ListOptionYomi Then
                            i開始行 = 1
                        Else
                            i開始行 = 行
                        End If
                        For i行 As Integer = i開始行 To 行
                            If b行_行数(i行) = False Then
                                b行_行数(i行) = True
                                i抽出数 += 1
                                cs行 = New cデータ_登録_用具貸与
                                With cs行
                                    ' Row 11 has no letter in the string, so Mid returns "" and
                                    ' the key becomes vbTab & "行".
                                    .登録コード = vbTab & Mid("あかさたなはまやらわ", i行, 1) & "行"
                                End With
                                cd那行(i抽出数) = cs行
                            End If
                        Next
                    Else

                    End If

                Else
                    'Bな場合処理しない
                End If

                i抽出数 += 1
                cd那行(i抽出数) = f


            Else

            End If



NEXTI:


        Next

        ' In code order there are no headings. Entries are sorted by 登録コード as strings, so "10"
        ' comes before "9".
        If 用具貸与リストForm.chkコード順.Checked Then
            ReDim Preserve cd那行(i抽出数)
            Dim lCode(UBound(cd那行)) As String

            For ii抽出数 As Integer = 0 To cd那行.Length - 1
                If cd那行(ii抽出数) Is Nothing Then
                    GoTo nextCode
                End If
                If "" = cd那行(ii抽出数).登録コード Then
                    lCode(ii抽出数) = ""
                Else
                    lCode(ii抽出数) = cd那行(ii抽出数).登録コード
                End If
nextCode:


            Next
            System.Array.Sort(lCode, cd那行)

        Else
            ' Appends headings for rows after the last one that had records, so every row from あ
            ' to その他 appears, even with a count of 0.
            If 1 = 用具貸与ListOptionYomi Then
                '行の挿入
                For l行 As Integer = 1 To b行_行数.Length - 1


                    If b行_行数(l行) = False Then

                        Dim cs行 As New cデータ_登録_用具貸与
                        i抽出数 += 1
                        With cs行
                            .登録コード = vbTab & Mid("あかさたなはまやらわ", l行, 1) & "行"
                        End With
                        cd那行(i抽出数) = cs行

                    End If

                Next
            Else

            End If
        End If
        '----------------------------------------------------------------------------
        '行を１まで詰める
        ReDim Preserve cd那行(i抽出数)

        ' Walks backwards, counting records until each heading is reached. For [あ行, r1, r2, か行],
        ' か行 gets " 0件" and あ行 gets " 2件".
        i抽出数 = 0
        For j As Integer = UBound(cd那行) To 0 Step -1
            If vbTab = Mid(cd那行(j).登録コード, 1, 1) Then
                cd那行(j).登録コード = cd那行(j).登録コード & " " & i抽出数 & "件"
                i抽出数 = 0
            Else
                i抽出数 += 1
            End If
        Next


        '----------------------------------------------------------------------------
        '見出し行の挿入

        ID = 0
        ' Copies the trimmed result into 用具貸与List; when nothing matched, both arrays are empty.
        ReDim 用具貸与List(UBound(cd那行) - 0) '行の開始
        ID = 0
        For I As Integer = 0 To cd那行.Length - 1 '行の開始
            用具貸与List(ID + I) = cd那行(I)
        Next

    End Sub

    ''' <summary>
    ''' Draws the column header as a gradient with a strip of the panel colour along the bottom
    ''' edge.
    ''' </summary>
    Public Sub 用具貸与リスト_ヘッダ描画(ByVal sender As My3Dパネル, ByVal g As Graphics, ByVal i表面色 As Color)

        fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height, Color.FromArgb(212, 216, 220), Color.FromArgb(228, 230, 233))

        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, sender.Height - 2, sender.Width, sender.Height, i表面色, i表面色, 1)
        fc.gグラフィック関係.draw文字列(g, 2, 4, "用具貸与名称", Color.Black, "ＭＳ ゴシック", 9, True)


    End Sub
    ''' <summary>
    ''' Draws the total right-aligned, 8 pixels from the right edge, using the measured text width;
    ''' for example, 1234 shows as "1,234件". The font is disposed after drawing.
    ''' </summary>
    Public Sub 用具貸与リスト_フッタ描画(ByVal sender As My3Dパネル, ByVal g As Graphics, ByVal i表面色 As Color)

        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, sender.Width, sender.Height, i表面色, i表面色, 1)

        Dim s As String = "", font全用具貸与数 As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        Dim s全用具貸与数 As New SizeF

        s = "全用具貸与数：" & Format(用具貸与List全用具貸与数, "##,##0") & "件"
        s全用具貸与数 = g.MeasureString(s, font全用具貸与数)

        fc.gグラフィック関係.draw文字列(g, sender.Width - CInt(s全用具貸与数.Width) - 8, 4, s, Color.Black, font全用具貸与数)

        font全用具貸与数.Dispose()

    End Sub

#End Region

End Module
