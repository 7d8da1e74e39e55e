''' <summary>
''' The floating client list (Run.利用者リストForm): which cached clients it shows (reading row, staff,
''' month, service type, inactive, residents only, plan-date order), the month and staff combos the
''' screens share, and the selection the client screens follow. Built like m職員リスト.
''' </summary>
Module m利用者リスト

    ''' <summary>Rows of the list: header pseudo-clients (PK_Key starts with vbTab), then clients; may end with Nothing.</summary>
    Public RiyosyaList() As cCashRiyosya = {}
    Private mNengetu As Date
    ''' <summary>The month whose insurance data the list follows.</summary>
    Public Property RiyosyaListOptionNengetu() As Date
        Get
            Return mNengetu
        End Get
        Set(ByVal value As Date)
            mNengetu = value
        End Set
    End Property
    Public RiyosyaListOptionTanto As String = ""
    Public RiyosyaListOptionYomi As Integer = 1
    Public RiyosyaListOptionYuko As Boolean = True
    Public RiyosyaListOption居住のみ As Boolean = False
    Public RiyosyaListOption作成日順 As Boolean = False
    Private mOldOptions As String = Nothing
    Private m全利用者数 As Integer
    ''' <summary>How many clients the list holds (header rows not counted), as its footer shows.</summary>
    Public ReadOnly Property RiyosyaList全利用者数 As Integer
        Get
            Return m全利用者数
        End Get
    End Property
    ''' <summary>True when the list follows a chosen base month.</summary>
    Public Function Is基準年月あり_利用者リスト() As Boolean
        Return Not mAdo.isNullDate(RiyosyaListOptionNengetu)
    End Function

    Public mClick利用者_内部キー As String = ""
    Public クリックされようとしているFK_利用者 As String = ""
    Public Is利用者リストの実クリック直前 As Boolean = False
    Public Is基準年月Click中 As Boolean = False
    Private mIs再帰呼び出し回避 As Boolean = False

    Private Const 行頭文字 As String = "あかさたなはまやらわ"
    Private ReadOnly ひらがな() As String = {"", "あいうえお", "かきくけこがぎぐげご", "さしすせそざじずぜぞ", "たちつてとだぢづでど", "なにぬねの", _
                                        "はひふへほばびぶべぼぱぴぷぺぽ", "まみむめも", "やゆよ", "らりるれろ", "わをん"}

    ''' <summary>What the list marks on a client's row of the visiting-nursing plan sheet.</summary>
    Public Enum enサービス計画_訪問看護_エラーチェック
        なし
        指示書未作成
    End Enum

    ''' <summary>指示書未作成 while the client has no instruction sheet a plan can be tied to (kept by s_Update指示書状況).</summary>
    Public Function f_サービス計画_訪問看護_エラーチェック(ByVal rd As cCashRiyosya) As enサービス計画_訪問看護_エラーチェック
        If rd.提供サービス計画_訪問看護_指示書紐付け可能 Then Return enサービス計画_訪問看護_エラーチェック.なし
        Return enサービス計画_訪問看護_エラーチェック.指示書未作成
    End Function

    Public Sub AddHandlerSub_利用者リストForm()
        With Run.利用者リストForm
            AddHandler .MyNameList1._MyClicking, AddressOf 利用者リストForm_MyClicking
            AddHandler .MyNameList1._MyClick, AddressOf 利用者リストForm_MyClick
            AddHandler .MyNameList1._MySelectYomi, AddressOf 利用者リストForm_MySelectYomi
            AddHandler .chk無効.Click, AddressOf 利用者リストForm_無効_Click
            AddHandler .chk日付順.Click, AddressOf 利用者リストForm_作成日順_Click
            AddHandler .chk居住のみ.Click, AddressOf 利用者リストForm_居住のみ_Click
            AddHandler .cmb基準年月.SelectedIndexChanged, AddressOf 利用者リストForm_基準年月_Click
            AddHandler .cmb担当者.SelectedIndexChanged, AddressOf 利用者リストForm_担当者_Click
        End With
    End Sub

    ''' <summary>Fills the option combos of the list form; runs once the form exists (Run.InitWindow).</summary>
    Public Sub 利用者リスト_Init(ByVal cmbサービス種類 As ComboBox, ByVal cmb担当者 As ComboBox, ByVal cmb基準年月 As ComboBox)
        利用者リスト_remakeサービス種類コンボ()
        利用者リスト_make担当者コンボ(cmb担当者)
        利用者リスト_make基準年月コンボ(cmb基準年月, RiyosyaListOptionNengetu)
    End Sub

    ''' <summary>The service kinds the licence leaves to the own offices, each with its office's name for it.</summary>
    Public Sub 利用者リスト_remakeサービス種類コンボ()
        If Run.利用者リストForm Is Nothing Then Exit Sub
        With Run.利用者リストForm.cmbサービス種類
            .Items.Clear()
            .Items.Add(New cComboData("全て", "0"))
            For i As Integer = 11 To 99
                Dim fk As String = mCashManager.認証適用後のサービス種類別自社FK_事業所List(i)
                If "" = fk Then Continue For
                .Items.Add(New cComboData(i & ":" & mCashManager.Get_サービス事業所情報_PK_Key(fk).GetKobetuMeisyo(i), CStr(i)))
            Next
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>Staff who can be in charge, headed by an empty entry (all); selects RiyosyaListOptionTanto.</summary>
    Public Sub 利用者リスト_make担当者コンボ(ByVal cmb担当者 As ComboBox)
        If cmb担当者 Is Nothing Then Exit Sub
        With cmb担当者
            .Items.Clear()
            .Items.Add(New cComboData("", ""))
            For Each cd As cComboData In mCashManager.Get職員_氏名リスト(False, True)
                .Items.Add(cd)
                If cd.内部キー = RiyosyaListOptionTanto Then .SelectedIndex = .Items.Count - 1
            Next
            If .SelectedIndex < 0 Then .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>Months from three ahead back to 平成18年4月, newest first; 内部キー is the first day of the month.</summary>
    Public Sub 利用者リスト_make基準年月コンボ(ByVal cmb基準年月 As ComboBox, ByVal i指定年月日 As Date)
        If cmb基準年月 Is Nothing Then Exit Sub
        If mAdo.isNullDate(i指定年月日) Then i指定年月日 = RiyosyaListOptionNengetu
        If mAdo.isNullDate(i指定年月日) Then i指定年月日 = fc.d日付関係.月初(fc.d日付関係.当日)
        With cmb基準年月
            .Items.Clear()
            Dim i As Date = DateSerial(Year(Today), Month(Today) + 3, 1)
            While i >= #4/1/2006#
                .Items.Add(New cComboData(fc.d日付関係.和暦YM(i, False), CStr(i)))
                If i = fc.d日付関係.月初(i指定年月日) Then .SelectedIndex = .Items.Count - 1
                i = fc.d日付関係.翌月または前月(i, -1)
            End While
        End With
    End Sub

    ''' <summary>Selects the month in the list's combo; the combo's handler renews the list.</summary>
    Public Sub Select基準年月(ByVal d As Date)
        If Run.利用者リストForm Is Nothing Then RiyosyaListOptionNengetu = d : Exit Sub
        With Run.利用者リストForm.cmb基準年月
            For i As Integer = 0 To .Items.Count - 1
                If CDate(CType(.Items(i), cComboData).内部キー) = fc.d日付関係.月初(d) Then .SelectedIndex = i : Exit Sub
            Next
        End With
    End Sub

    Public Sub Show利用者リスト(ByVal isVisible As Boolean)
        If Run.利用者リストForm Is Nothing Then Return
        With Run.利用者リストForm
            .Visible = isVisible
            If isVisible = False Then
                .TopMost = False
            ElseIf Run.Is利用者リスト座標初期化済み = False Then
                ' Placed once, just right of the main window; later shows keep where the user moved it.
                Run.Is利用者リスト座標初期化済み = True
                Dim Fo As _fプログラム開始 = Run.メインフレームForm
                .Width = 250
                .Height = 663
                .Location = New Point(Math.Min(My.Computer.Screen.WorkingArea.Width - .Width, Fo.Left + Fo.Width + 1), Math.Max(0, Fo.Top + 70))
            End If
        End With
    End Sub

    ''' <summary>In 居住 mode the list shows residents only, with the check box to widen it.</summary>
    Public Sub 利用者リストForm_モード変更による居住のみ制御(ByVal is居住 As Boolean)
        If Run.利用者リストForm IsNot Nothing Then
            Run.利用者リストForm.chk居住のみ.Visible = is居住
            Run.利用者リストForm.chk居住のみ.Checked = is居住
        End If
        RiyosyaListOption居住のみ = is居住
        RenewRiyosyaList(isRenew:=True)
    End Sub

    Public Sub s_利用者リスト作成日順再表示_サービス計画()
        If Run.利用者リストForm Is Nothing Then Exit Sub
        If Run.利用者リストForm.chk日付順.Checked Then RenewRiyosyaList(isRenew:=True)
    End Sub

    Public Sub 利用者リストForm_無効_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim chk As CheckBox = CType(sender, CheckBox)
        If chk.Visible = False OrElse RiyosyaListOptionYuko = Not chk.Checked Then Exit Sub
        RiyosyaListOptionYuko = Not chk.Checked
        RenewRiyosyaList(isRenew:=True)
    End Sub

    Public Sub 利用者リストForm_作成日順_Click(ByVal sender As Object, ByVal e As EventArgs)
        RiyosyaListOption作成日順 = CType(sender, CheckBox).Checked
        RenewRiyosyaList(isRenew:=True)
    End Sub

    Private Sub 利用者リストForm_居住のみ_Click(ByVal sender As Object, ByVal e As EventArgs)
        RiyosyaListOption居住のみ = CType(sender, CheckBox).Checked
        RenewRiyosyaList(isRenew:=True)
    End Sub

    Private Sub 利用者リストForm_基準年月_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim cmb As ComboBox = CType(sender, ComboBox)
        If cmb.SelectedIndex < 0 Then Exit Sub
        Dim 新しい基準年月 As Date = CDate(CType(cmb.SelectedItem, cComboData).内部キー)
        If 新しい基準年月 = RiyosyaListOptionNengetu Then Exit Sub
        Is基準年月Click中 = True
        Try
            RiyosyaListOptionNengetu = 新しい基準年月
            mFirstCare_共通情報.Selected基準年月 = fc.d日付関係.西暦YM_Int(新しい基準年月)
            RenewRiyosyaList(isRenew:=True)
        Finally
            Is基準年月Click中 = False
        End Try
    End Sub

    Private Sub 利用者リストForm_担当者_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim cmb As ComboBox = CType(sender, ComboBox)
        If cmb.SelectedIndex < 0 OrElse CType(cmb.SelectedItem, cComboData).内部キー = RiyosyaListOptionTanto Then Exit Sub
        RiyosyaListOptionTanto = CType(cmb.SelectedItem, cComboData).内部キー
        RenewRiyosyaList(isRenew:=True)
    End Sub

    Private Sub 利用者リストForm_MySelectYomi(ByVal Index As Integer)
        ' 1 shows all rows with headers; n > 1 only row n - 1.
        RiyosyaListOptionYomi = Index
        RenewRiyosyaList(isRenew:=True)
    End Sub

    Private Sub 利用者リストForm_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData, ByRef クリック直前のObj As cComboData, ByRef クリックされようとしているObj As cComboData)
        If Run.クライアントClass Is Nothing OrElse クリックされようとしているObj Is Nothing Then Return
        ' Header rows cannot be selected.
        If vbTab = Mid(クリックされようとしているObj.内部キー, 1, 1) Then isCancel = True : Exit Sub
        クリックされようとしているFK_利用者 = クリックされようとしているObj.内部キー
        Is利用者リストの実クリック直前 = True
        Try
            Run.クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)
        Finally
            Is利用者リストの実クリック直前 = False
        End Try
    End Sub

    Private Sub 利用者リストForm_MyClick(ByVal Index As Integer, ByRef obj As cComboData)
        If Run.クライアントClass Is Nothing OrElse mIs再帰呼び出し回避 Then Return
        mIs再帰呼び出し回避 = True
        Try
            ' The client screen is told only when the selected client really changes.
            If mClick利用者_内部キー <> obj.内部キー Then
                mClick利用者_内部キー = obj.内部キー
                Run.クライアントClass.カテゴリ別共通リスト_Click(obj.内部キー)
            End If
        Finally
            mIs再帰呼び出し回避 = False
        End Try
    End Sub

    ''' <summary>Selects the client's row; clears the selection when the list does not hold the client.</summary>
    Public Sub s_利用者リスト_行を選択(ByVal FK_利用者 As String)
        If Run.利用者リストForm Is Nothing Then Exit Sub
        With Run.利用者リストForm.MyNameList1
            For ss As Integer = 0 To .MySelectList1.List.Count - 1
                If .MySelectList1.List(ss).内部キー = FK_利用者 Then
                    mClick利用者_内部キー = FK_利用者
                    .MySelectList1.ListIndex = ss
                    Exit Sub
                End If
            Next
        End With
        UnSelectRiyosyaList()
    End Sub

    Public Sub UnSelectRiyosyaList()
        mClick利用者_内部キー = ""
        If Run.利用者リストForm IsNot Nothing Then Run.利用者リストForm.MyNameList1.MySelectList1.ListIndex = -1
    End Sub

    ''' <summary>Takes the rows' clients again from the cache (names, insurance) and repaints.</summary>
    Public Sub RefreshRiyosyaList()
        For ss As Integer = 0 To RiyosyaList.Length - 1
            If RiyosyaList(ss) Is Nothing OrElse vbTab = Mid(RiyosyaList(ss).PK_Key, 1, 1) Then Continue For
            RiyosyaList(ss) = mCashManager.Get利用者情報(RiyosyaList(ss).PK_Key)
        Next
        If Run.利用者リストForm IsNot Nothing Then Run.利用者リストForm.MyNameList1.Refresh()
    End Sub

    ''' <summary>Follows a change the cache reports; with isNoUpdate only the flag is taken. True when there was one.</summary>
    Public Function キャッシュ自動更新(ByVal isNoUpdate As Boolean) As Boolean
        Dim 更新状態 As en.キャッシュ更新状態 = mCashManager.IsCash更新あり_利用者情報
        mCashManager.IsCash更新あり_利用者情報 = en.キャッシュ更新状態.更新なし
        If 更新状態 = en.キャッシュ更新状態.更新なし Then Return False
        If Not isNoUpdate Then
            If 更新状態 = en.キャッシュ更新状態.更新あり Then RefreshRiyosyaList() Else RenewRiyosyaList(isRenew:=True)
        End If
        Return True
    End Function

    Public Sub RenewCashAndRiyosyaList(Optional ByVal isRenew As Boolean = False)
        mCashManager.ReloadCashData(False)
        キャッシュ自動更新(isRenew)
        If isRenew Then RenewRiyosyaList(isRenew:=True)
    End Sub

    ''' <summary>Rebuilds the rows when an option changed (or isRenew) and keeps the selected client selected.</summary>
    Public Sub RenewRiyosyaList(Optional ByVal iMajorNo As en.タブボタン_番号 = en.タブボタン_番号.非初期化, _
                                Optional ByVal iMinorNo As en.タブシート_番号 = en.タブシート_番号.非初期化, _
                                Optional ByVal iPageNo As Integer = -1, _
                                Optional ByVal isRenew As Boolean = False)
        If iMajorNo >= 0 Then Run.MajorNo = iMajorNo
        If iMinorNo >= 0 Then Run.MinorNo = iMinorNo
        If iPageNo >= 0 Then Run.PageNo = iPageNo
        If Run.利用者リストForm Is Nothing Then Exit Sub

        Dim options As String = String.Join(vbTab, RiyosyaListOptionNengetu, RiyosyaListOptionTanto, RiyosyaListOptionYomi, _
                            RiyosyaListOptionYuko, RiyosyaListOption居住のみ, RiyosyaListOption作成日順)
        If Not isRenew AndAlso options = mOldOptions Then Exit Sub
        mOldOptions = options

        make利用者リスト()
        With Run.利用者リストForm.MyNameList1
            .BeginUpdate()
            .ListClear()
            Dim IndexSelectItem As Integer = -1
            For Each r As cCashRiyosya In RiyosyaList
                If r Is Nothing Then Continue For
                If r.PK_Key = mClick利用者_内部キー AndAlso "" <> r.PK_Key Then IndexSelectItem = .ListCount()
                .ListAdd(New cComboData(" ", r.PK_Key))
            Next
            .EndUpdate()
            .ListIndex = IndexSelectItem
        End With
    End Sub

    ''' <summary>Row of a reading: 1 (あ) to 10 (わ), 11 for anything else.</summary>
    Private Function 行番号(ByVal 読み As String) As Integer
        Dim c As String = fc.s文字関係.To全角ひらがな(StrConv(Mid(読み, 1, 1), VbStrConv.Wide))
        For ii As Integer = 1 To 10
            If "" <> c AndAlso InStr(ひらがな(ii), c) > 0 Then Return ii
        Next
        Return 11
    End Function

    Private Sub make利用者リスト()
        Dim 対象 As New List(Of cCashRiyosya)
        ' With the inactive box checked, inactive clients are listed beside the active ones.
        For Each r As cCashRiyosya In mCashManager.GetRiyosyaGroup(Not RiyosyaListOptionYuko, "", 1, RiyosyaListOptionTanto, RiyosyaListOptionNengetu, 0)
            If r Is Nothing Then Continue For
            If RiyosyaListOption居住のみ AndAlso Not r.Is高齢者住宅版_入居の利用者 Then Continue For
            対象.Add(r)
        Next
        m全利用者数 = 対象.Count

        Dim rows As New List(Of cCashRiyosya)
        If RiyosyaListOption作成日順 Then
            ' Newest plan first, without reading rows.
            rows.AddRange(対象.OrderByDescending(Function(r) r.Keikakusyo_SakuseiBi))
        Else
            For ii As Integer = 1 To 11
                If 1 < RiyosyaListOptionYomi AndAlso ii <> RiyosyaListOptionYomi - 1 Then Continue For
                Dim n As Integer = ii
                Dim 行 As List(Of cCashRiyosya) = 対象.Where(Function(r) 行番号(r.KanaSei) = n).ToList()
                If 行.Count = 0 AndAlso 1 < RiyosyaListOptionYomi Then Continue For
                rows.Add(New cCashRiyosya With {.PK_Key = vbTab & Mid(行頭文字, ii, 1) & "行 " & 行.Count & "名"})
                rows.AddRange(行)
            Next
        End If
        rows.Add(Nothing)
        RiyosyaList = rows.ToArray()
    End Sub

    Public Sub Disp行情報(ByVal sender As MyButton, ByVal Index As Integer, ByVal g As Graphics, ByVal Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef isNoDisp As Boolean)
        isNoDisp = True
        If Index < 0 OrElse Index >= RiyosyaList.Length OrElse RiyosyaList(Index) Is Nothing Then Exit Sub
        Dim r As cCashRiyosya = RiyosyaList(Index)
        With fc.gグラフィック関係
            If vbTab = Mid(r.PK_Key, 1, 1) Then
                ' Header: "か行 3名", the row bold at x 10 and the count at x 60; row 11 is その他.
                Dim str As String = Mid(r.PK_Key, 2)
                If "行" = Mid(str, 1, 1) Then str = "その他" & Mid(str, 2)
                Dim p As Integer = InStr(str, " ")
                .draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height - 1, Color.FromArgb(212, 216, 220), Color.FromArgb(228, 230, 233))
                .draw直線(g, 0, sender.Height - 1, sender.Width, sender.Height - 1, Color.FromArgb(0, 153, 255), 1)
                .draw文字列(g, 10, 2, Mid(str, 1, p), Color.Black, "ＭＳ ゴシック", 9, True)
                .draw文字列(g, 60, 2, Mid(str, p), Color.Black, "ＭＳ ゴシック", 9, False)
                Exit Sub
            End If
            Dim 背景色 As Color = Color.FromArgb(247, 250, 254)
            Dim 文字色 As Color = If(r.IsYuko, Color.Black, Color.Gray)
            If mClick利用者_内部キー = r.PK_Key OrElse Status = en.ボタン_表示状態.選択 Then
                背景色 = Color.FromArgb(192, 192, 192) : 文字色 = Color.White
            ElseIf Status = en.ボタン_表示状態.フォーカス Then
                背景色 = Color.FromArgb(225, 241, 253)
            End If
            .draw四角形_塗りつぶし(g, 0, 0, sender.Width, sender.Height, 背景色, 背景色, 1)
            .draw文字列(g, 10, 2, Trim(r.Sei & " " & r.Mei), 文字色, "ＭＳ ゴシック", 9, False)
        End With
        ' The sheet's own columns (counts, latest document dates) from x 130.
        m利用者リスト_島村担当分.利用者リスト_Extra表示処理(r, g, sender.Width, sender.Height, Status)
    End Sub

    Public Sub 利用者リスト_ヘッダ描画(ByVal sender As My3Dパネル, ByVal g As Graphics, ByVal i表面色 As Color)
        With fc.gグラフィック関係
            .draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height, Color.FromArgb(212, 216, 220), Color.FromArgb(228, 230, 233))
            .draw四角形_塗りつぶし(g, 0, sender.Height - 2, sender.Width, sender.Height, i表面色, i表面色, 1)
        End With
        If Not m利用者リスト_島村担当分.利用者リスト_ヘッダ表示処理(g, sender.Width, sender.Height, i表面色) Then
            fc.gグラフィック関係.draw文字列(g, 10, 4, "利用者名", Color.Black, "ＭＳ ゴシック", 9, True)
        End If
    End Sub

    Public Sub 利用者リスト_フッタ描画(ByVal sender As My3Dパネル, ByVal g As Graphics, ByVal i表面色 As Color)
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, sender.Width, sender.Height, i表面色, i表面色, 1)
        If m利用者リスト_島村担当分.利用者リスト_フッタ表示処理(g, sender.Width, sender.Height, i表面色) Then Exit Sub
        Using f As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
            Dim s As String = "利用者数：" & Format(m全利用者数, "##,##0") & "名"
            fc.gグラフィック関係.draw文字列(g, sender.Width - CInt(g.MeasureString(s, f).Width) - 8, 4, s, Color.Black, f)
        End Using
    End Sub

End Module
