' Builds and keeps up a single shared window that lists service offices, with a service-kind
' filter combo and a validity checkbox. Public option fields hold the filters (reading row,
' service kind, validity and the service kind used on balloon screens). Event handlers change
' these fields and then call Renew事業所リスト, which calls make事業所リスト to rebuild JigyosyoList and then
' adds or updates the rows on screen. JigyosyoList groups offices under kana-row headers that
' carry counts, with favourites placed first. A click first runs a Clicking step that can cancel
' it, then a Click step that stores the key in shared information and notifies クライアントClass.
Option Strict Off
Option Explicit On
Module m事業所リスト
    ''' <summary>
    ''' Set when the combo entry with code 9999 is chosen. make事業所リスト then keeps only offices whose
    ''' 詳細_介護予防居宅介護支援_委託先 is true.
    ''' </summary>
    Public Is包括支援_委託先事業所指定 As Boolean
    Public JigyosyoListOptionBunrui As String
    ''' <summary>
    ''' Cleared together with mClick直前の事業所Key by UnSelectJigyosyoList and by the graph-specific
    ''' renew.
    ''' </summary>
    Public Click事業所_内部キー As String

	''' <summary>
	''' 1 lists every reading row, with a header for each row. A value n above 1 keeps only offices
	''' whose row index is n-1. For example, 3 keeps row 2 (the か row).
	''' </summary>
	Public JigyosyoListOptionYomi As Integer = 1
    ''' <summary>
    ''' The old… fields hold the option values seen at the last isNeedRenew call. The starting value
    ''' -1 makes the first comparison on this field differ.
    ''' </summary>
    Private oldJigyosyoListOptionYomi As Integer = -1
	Public JigyosyoListOptionNengetu As Date = New Date
	Private oldJigyosyoListOptionNengetu As Date = New Date
	''' <summary>
	''' True lists offices whose 有効フラグ is "1", and False lists all the others. The chk無効 checkbox
	''' sets this field to the inverse of its checked state.
	''' </summary>
	Public JigyosyoListOptionYuko As Boolean = True
	Private oldJigyosyoListOptionYuko As Boolean = True
	''' <summary>
	''' Service kind code used both to filter offices and to pick their per-service name. 0 means no
	''' filter. It is replaced by JigyosyoListOptionFukidasiSyurui on the schedule and record
	''' screens.
	''' </summary>
	Public JigyosyoListOptionSyurui As Integer = 0
	Private oldJigyosyoListOptionSyurui As Integer = 0
	Public JigyosyoListOptionFukidasiSyurui As Integer = 0
	Private oldJigyosyoListOptionFukidasiSyurui As Integer = 0

	''' <summary>
	''' Last combo item the client accepted. It is put back into the combo when カテゴリ別共通リスト_Clicking
	''' cancels a filter change.
	''' </summary>
	Private m選択済_サービス種類_絞り込み条件データ As cComboData
    ''' <summary>
    ''' Holds favourites first, then header entries whose key starts with a tab, then offices.
    ''' Nothing slots sit only after the last filled entry, so row n on screen matches
    ''' JigyosyoList(n), which Disp行情報 relies on.
    ''' </summary>
    Public JigyosyoList As cCashJigyosyo() '画面左上 or 右の列に表示する、事業所を格納する
    Private m選択済_分類_絞り込み条件データ As cComboData

    Private YOMI_KANA As String = "　あかさたなはまやらわ"
    ''' <summary>
    ''' Set for the length of 事業所リストForm_MyClick, so a click raised again from inside the client's
    ''' handler returns at once.
    ''' </summary>
    Private mIs再帰呼び出し回避 As Boolean = False

    ''' <summary>
    ''' Counts offices that pass the validity, service and 委託先 filters, before the reading-row
    ''' filter is applied. The footer shows this count.
    ''' </summary>
    Public JigyosyoList全事業所数 As Integer
    ''' <summary>
    ''' True only while RefreshJigyosyoList is running.
    ''' </summary>
    Public Is事業所リストRefresh中 As Boolean = False


    ''' <summary>
    ''' お気に入り事業所リスト
    ''' </summary>
    ''' <remarks></remarks>
    Public 優先JigyosyoList As System.Collections.Generic.List(Of cCashJigyosyo)()

    ''' <summary>
    ''' Creates the form on the first call only: it wires the handlers and registers the form and
    ''' its show routine in the shared window lists. On every call it then makes sure the service
    ''' combo is filled.
    ''' </summary>
    Public Sub 事業所リスト_Init(ByVal cmbサービス種類 As System.Windows.Forms.ComboBox)
        If 事業所リストForm Is Nothing Then
            事業所リストForm = New f事業所リスト
            事業所リストForm.Icon = fc.iアイコン関係.Getアイコン()
            事業所リストForm.Tag = en.XXリスト表示.事業所情報リスト.ToString

            'サブルーチンをもつフォームは、ここでイベント ハンドラを追加する。
            AddHandlerSub_事業所リストForm()
            ' Registering here lets shared code that walks these lists show or hide this form
            ' together with the other list windows.
            XXリストForm_リスト.Add(事業所リストForm)
            XXリストForm_Show_リスト.Add(AddressOf Show事業所リスト)
        End If

        ' The parameter is passed ByVal and replaced at once by the form's own combo, so the value
        ' a caller passes has no effect.
        cmbサービス種類 = 事業所リストForm.cmbサービス種類
        makeサービス種類コンボ(cmbサービス種類)

    End Sub
    ''' <summary>
    ''' Fills the combo with display text and a numeric service code. It returns at once if an item
    ''' is already selected, so a combo filled during Init keeps its current choice on later calls.
    ''' A new fill ends with index 0, the unfiltered entry.
    ''' </summary>
    Private Sub makeサービス種類コンボ(ByVal combo As System.Windows.Forms.ComboBox, Optional ByVal is支援事業所のみ As Boolean = False)
        Dim first As cComboData = TryCast(combo.SelectedItem, cComboData)
        If first Is Nothing = False Then Exit Sub
        combo.Items.Clear()

        combo.Items.Add(New cComboData("(全サービス)", 0))
        If m認証.Is包括支援版 Then
            ' 9999 is not passed on as a filter code. The combo handler turns it into 46 and sets
            ' Is包括支援_委託先事業所指定.
            combo.Items.Add(New cComboData("委託先居介支", 9999))

        End If
        combo.Items.Add(New cComboData("居宅介護支援", 43))

        combo.Items.Add(New cComboData("訪問介護", 11))
        combo.Items.Add(New cComboData("訪問入浴", 12))
        combo.Items.Add(New cComboData("訪問看護", 13))
        combo.Items.Add(New cComboData("訪問リハビリ", 14))
        combo.Items.Add(New cComboData("通所介護", 15))
        combo.Items.Add(New cComboData("通所リハビリ", 16))
        combo.Items.Add(New cComboData("福祉用具貸与", 17))
        combo.Items.Add(New cComboData("認知症対応型通所介護", 72))
        combo.Items.Add(New cComboData("短期入所生活", 21))
        combo.Items.Add(New cComboData("短期入所(老健)", 22))
        combo.Items.Add(New cComboData("短期入所(医療)", 23))
        combo.Items.Add(New cComboData("GH短期利用", 38))
        combo.Items.Add(New cComboData("特定短期利用", 27))
        combo.Items.Add(New cComboData("地域特定短期利用", 28))
        combo.Items.Add(New cComboData("居宅療養管理指導", 31))
        combo.Items.Add(New cComboData("夜間対応型訪問介護", 71))
        combo.Items.Add(New cComboData("定期巡回・随時対応型訪問介護看護", 76))
        combo.Items.Add(New cComboData("小規模多機能型居宅介護", 73))
        combo.Items.Add(New cComboData("複合型サービス", 77))
        combo.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Picks the 居宅介護支援 entry only when it sits at index 1 with key "43". In the 包括支援 edition index
    ''' 1 holds the 9999 entry, so nothing is selected there.
    ''' </summary>
    Public Sub Select事業所リスト_居宅支援事業所のみ()
        With 事業所リストForm
            If .cmbサービス種類.Items.Count > 1 Then
                If "43" = CType(.cmbサービス種類.Items(1), cComboData).内部キー Then
                    .cmbサービス種類.SelectedIndex = 1
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Hides the buttons, checkbox, combo and label first, then sets the window's visibility. When
    ''' shown, it positions the window once. It then re-shows the checkbox, sets combo visibility
    ''' from the current tab and sheet, and resets or forces the service filter.
    ''' </summary>
    Public Sub Show事業所リスト(ByVal isVisible As Boolean)
        If 事業所リストForm Is Nothing Then 事業所リスト_Init(Nothing)

        With 事業所リストForm
            .MyBtnLeft.Visible = False
            .MyBtnRight.Visible = False
            .chk無効.Visible = False
            .cmbサービス種類.Visible = False
            .lbl見出し.Visible = False

            .Visible = isVisible
            If isVisible = False Then
                .TopMost = False
            Else
                .Icon = fc.iアイコン関係.Getアイコン()
                ' The position is set only on the first show, so later moves by the user are kept.
                ' X adds the main frame's right edge, a system metric and the staff-list width,
                ' caps the sum at the work-area right edge, then subtracts the staff-list width.
                ' The window therefore sits right of the main frame but never past the screen's
                ' right edge.
                If Is事業所リスト座標初期化済み = False Then
                    Is事業所リスト座標初期化済み = True
                    .Width = 250
                    .Height = 663
                    Dim p As System.Drawing.Point
                    With メインフレームForm
                        p.X = Math.Min(.Left + .Width + Win32API.GetSystemMetrics(32) * 1 + 職員リストForm.Width, My.Computer.Screen.WorkingArea.Left + My.Computer.Screen.WorkingArea.Width) - 職員リストForm.Width
                        ' Y is 70 pixels below the main frame's top, shifted by the work area's
                        ' top.
                        p.Y = .Top + 70 - My.Computer.Screen.WorkingArea.Top
                    End With
                    .Location = p
                End If

            End If
            .chk無効.Visible = True
            ' The combo is hidden on 予定管理, on 実績管理 except the trend graph, and on the four listed
            ' sheets. The MinorNo tests apply whatever MajorNo is. The combo is shown everywhere
            ' else.
            .cmbサービス種類.Visible = IIf(Run.MajorNo = en.タブボタン_番号.予定管理 OrElse (Run.MajorNo = en.タブボタン_番号.実績管理 AndAlso Run.MinorNo <> en.タブシート_番号.実績管理_推移グラフ) _
            OrElse (Run.MinorNo = en.タブシート_番号.日常業務_デイスケジュール _
                OrElse Run.MinorNo = en.タブシート_番号.日常業務_提供_デイスケジュール _
                OrElse Run.MinorNo = en.タブシート_番号.各種登録情報_保険外サービス _
                OrElse Run.MinorNo = en.タブシート_番号.各種登録情報_その他情報) _
    , False, True)

            ' On page 1 of the trend graph in service-provision mode, the filter is forced to 43
            ' and then hidden. The handler is called directly because setting an index that is
            ' already 1 raises no change event. On other sheets except その他情報, the filter is reset
            ' to the unfiltered entry the same way.
            If fc.Isサービス提供モード AndAlso Run.MinorNo = en.タブシート_番号.実績管理_推移グラフ AndAlso Run.PageNo = 1 Then
                Select事業所リスト_居宅支援事業所のみ()
                事業所リストForm_cmbサービス種類_Click(事業所リストForm.cmbサービス種類, New System.EventArgs)
                事業所リストForm.cmbサービス種類.Visible = False
            ElseIf Run.MinorNo <> en.タブシート_番号.各種登録情報_その他情報 Then
                事業所リストForm.cmbサービス種類.SelectedIndex = 0
                事業所リストForm_cmbサービス種類_Click(事業所リストForm.cmbサービス種類, New System.EventArgs)
            End If

            事業所リストForm.Text = IIf(Run.MajorNo = en.タブボタン_番号.各種登録情報 AndAlso Run.MinorNo = en.タブシート_番号.各種登録情報_保険外サービス, "保険外提供者リスト", "事業所リスト")

            ' The heading label is shown only when the combo ends up visible.
            .lbl見出し.Visible = 事業所リストForm.cmbサービス種類.Visible

        End With
    End Sub

    ''' <summary>
    ''' Owner-draw callback for one list row. Header rows are drawn as a grey gradient band with the
    ''' row name and count. Office rows get a background chosen by favourite, last-click and focus
    ''' state, the text "office number + name" cut to 36 characters, and a tooltip. isNoDisp is
    ''' returned True on both paths.
    ''' </summary>
    Public Sub Disp行情報(ByVal sender As MyButton, ByVal Index As Integer, ByVal g As Graphics, ByVal Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef isNoDisp As Boolean)

        isNoDisp = True
        sender._Myツールチップ = ""
        With cd

            ' Header keys look like tab + "あ行 2件". Text up to and including the first space ("あ行
            ' ") is drawn bold at x 10, and the rest (" 2件") at x 60. A key of tab + "行" belongs
            ' to the others row and is shown as "その他".
            If vbTab = Mid(.内部キー, 1, 1) Then
                isNoDisp = True
                Dim 行情報 As String = Mid(.内部キー, 2)
                If "行" = Mid(行情報, 1, 1) Then 行情報 = "その他" & Mid(行情報, 2)
                Dim h見出し As String = ""
                If InStr(行情報, " ") > 0 Then
                    h見出し = Mid(行情報, InStr(行情報, " "))
                    行情報 = Mid(行情報, 1, InStr(行情報, " "))
                End If
                fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height - 1, System.Drawing.Color.FromArgb(212, 216, 220), System.Drawing.Color.FromArgb(228, 230, 233))
                fc.gグラフィック関係.draw直線(g, 0, sender.Height - 1, sender.Width, sender.Height - 1, System.Drawing.Color.FromArgb(0, 153, 255), 1)
                fc.gグラフィック関係.draw文字列(g, 10, 2, 行情報, System.Drawing.Color.Black, "ＭＳ ゴシック", 9, True)
                fc.gグラフィック関係.draw文字列(g, 60, 2, h見出し, System.Drawing.Color.Black, "ＭＳ ゴシック", 9, False)
                Exit Sub
            End If

        End With
        Dim tempcd As cComboData = cd

        Dim H101_背景色 As System.Drawing.Color
        Dim h101_枠色 As System.Drawing.Color
        Dim h101_文字列色 As System.Drawing.Color
        Dim H201_文字列 As String

        H101_背景色 = System.Drawing.Color.FromArgb(247, 250, 254)
        h101_枠色 = System.Drawing.Color.FromArgb(247, 250, 254)
        h101_文字列色 = System.Drawing.Color.Black

        ' Chooses which favourites list and which per-service name to use. The schedule and record
        ' tabs use the balloon service kind.
        Dim 号帳フラグ As Integer = JigyosyoListOptionSyurui
        If Run.MajorNo = en.タブボタン_番号.予定管理 _
            OrElse Run.MajorNo = en.タブボタン_番号.実績管理 _
             Then
            号帳フラグ = JigyosyoListOptionFukidasiSyurui
        End If

        ' Light blue marks a row whose key is in the favourites list for this service kind.
        If 優先JigyosyoList(号帳フラグ) Is Nothing = False Then
            Dim 事業者情報 As cCashJigyosyo
            For Each 事業者情報 In 優先JigyosyoList(号帳フラグ)
                If 事業者情報.PK_サービス事業者 = cd.内部キー Then
                    H101_背景色 = System.Drawing.Color.FromArgb(197, 230, 252)
                    h101_枠色 = H101_背景色
                    Exit For
                End If
            Next
        End If

        ' Office data is looked up by the row index itself, which depends on JigyosyoList being in
        ' the same order as the rows shown.
        Dim 事業所情報キャッシュ_データ As cCashJigyosyo
        事業所情報キャッシュ_データ = JigyosyoList(Index + 0)

        Dim myStatus As en.ボタン_表示状態 = Status
        ' The row that last passed Clicking is drawn as selected, whatever status the control
        ' passes in.
        If mClick直前の事業所Key = cd.内部キー Then
            myStatus = en.ボタン_表示状態.選択
        End If
        Select Case myStatus
            Case en.ボタン_表示状態.通常
            Case en.ボタン_表示状態.選択
                H101_背景色 = System.Drawing.Color.FromArgb(192, 192, 192)
                h101_枠色 = H101_背景色
                h101_文字列色 = System.Drawing.Color.White
                If Trim(cd.表示テキスト情報(0).表示テキスト) = "わわ" Then
                    cd = cd
                End If
            Case en.ボタン_表示状態.フォーカス
                H101_背景色 = System.Drawing.Color.FromArgb(225, 241, 253)
                h101_枠色 = H101_背景色
        End Select
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, sender.Width, sender.Height, H101_背景色, h101_枠色, 1)

        Dim H107_Y As Integer = 2
        Dim H102_文字列色 As System.Drawing.Color = System.Drawing.Color.Black
        Dim H102_枠色 As System.Drawing.Color = System.Drawing.Color.Black
        H102_枠色 = System.Drawing.Color.Black
        ' Office text is drawn grey instead of black when 事業所プロパティ_一致確認 returns False for this
        ' office.
        If 事業所プロパティ_一致確認(事業所情報キャッシュ_データ) = False Then
            H102_枠色 = System.Drawing.Color.FromArgb(200, 200, 200)
        End If

        ' Service kind 0 makes the tooltip check every service kind for the own-company mark.
        sender._Myツールチップ = edit事業所情報ツールチップ(事業所情報キャッシュ_データ, 0)

        H201_文字列 = 事業所情報キャッシュ_データ.事業所番号 & " " & 事業所情報キャッシュ_データ.GetKobetuMeisyoWrapper(号帳フラグ)
        ' Mid keeps at most the first 36 characters of the "number name" text.
        H201_文字列 = Mid(H201_文字列, 1, 36)

        fc.gグラフィック関係.draw文字列(g, 2, H107_Y, H201_文字列, H102_枠色, "ＭＳ ゴシック", 9, False)

        Dim H204_X As Integer = 0
        Dim H204_文字列 As String = ""
        If Status <> en.ボタン_表示状態.選択 Then
            h101_文字列色 = Run.Get背景色と枠色(Run.MajorNo)
        Else
            h101_文字列色 = System.Drawing.Color.Black
        End If
        fc.gグラフィック関係.draw文字列(g, H204_X, H107_Y, H204_文字列, h101_文字列色, "ＭＳ ゴシック", 9, False)


    End Sub
    ''' <summary>
    ''' Builds a two-line tooltip. The first line holds the own or other company mark, the
    ''' per-service name and up to 8 characters of the first line of 備考. The second line holds the
    ''' region class from its third character on, or &lt;未設定&gt; when empty. The result is widened
    ''' to full-width characters.
    ''' </summary>
    Private Function edit事業所情報ツールチップ(ByVal i事業所情報キャッシュ_データ As cCashJigyosyo, Optional ByVal iサービス種類 As Integer = 0) As String
        Dim strTemp As String = ""

        Dim H備考 As String
        Dim is自社 As Boolean
        ' With service 0, the per-service check is widened by scanning codes 11 to 99. The office
        ' counts as own company if its key equals any non-empty own-office key in that list.
        is自社 = mCashManager.mJisyaJoho.Is自社_サービス提供事業所(iサービス種類)
        If 0 = iサービス種類 Then
            Dim cnt As Integer
            For cnt = 11 To 99
                If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(cnt) AndAlso
                i事業所情報キャッシュ_データ.PK_サービス事業者 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(cnt) Then
                    is自社 = True
                    Exit For
                End If
            Next
        End If
        strTemp &= IIf(is自社, "【自社】", "(他社)") & "事業所名："
        H備考 = i事業所情報キャッシュ_データ.備考
        ' 備考 is decoded first and then cut at the first CRLF, so only its first line can reach the
        ' tooltip.
        H備考 = fc.s文字関係.Mid_指定文字直前まで(fc.s文字関係.DecodeChar(H備考, True), vbCrLf)
        strTemp &= i事業所情報キャッシュ_データ.GetKobetuMeisyoWrapper(iサービス種類) & IIf("" <> H備考, " (" & Mid(H備考, 1, 8) & ")", "　")

        strTemp &= vbCrLf & " 地域区分(単価)：" & IIf("" = i事業所情報キャッシュ_データ.地域区分, "<未設定>", Mid(i事業所情報キャッシュ_データ.地域区分, 3)) & " "

        ' StrConv Wide turns half-width letters, digits and symbols into full-width ones.
        Return StrConv(strTemp, VbStrConv.Wide)
    End Function

    ''' <summary>
    ''' Called from Init only when the form is created. Each AddHandler attaches another delegate,
    ''' so a second call would run every handler twice.
    ''' </summary>
    Public Sub AddHandlerSub_事業所リストForm()
        AddHandler 事業所リストForm.MyNameList1._MyClicking, AddressOf 事業所リストForm_MyClicking
        AddHandler 事業所リストForm.MyNameList1._MyClick, AddressOf 事業所リストForm_MyClick
        AddHandler 事業所リストForm.MyNameList1._MySelectYomi, AddressOf 事業所リストForm_MySelectYomi
        AddHandler 事業所リストForm.chk無効.Click, AddressOf 事業所リストForm_無効_Click
        AddHandler 事業所リストForm.cmbサービス種類.SelectedIndexChanged, AddressOf 事業所リストForm_cmbサービス種類_Click
    End Sub
    ''' <summary>
    ''' Key of the last row whose Clicking was not cancelled. Disp行情報 highlights it, and Renew事業所リスト
    ''' moves it into Selected事業所Key and then clears it.
    ''' </summary>
    Private mClick直前の事業所Key As String
    ''' <summary>
    ''' Non-empty only while カテゴリ別共通リスト_Clicking runs, so the client can read the pending key
    ''' through GetClickingされようとしている事業所Key値.
    ''' </summary>
    Private mClickingされようとしている事業所Key As String

    Public Function GetClickingされようとしている事業所Key値() As String
        Return mClickingされようとしている事業所Key
    End Function
    Public Function GetClick直前の事業所Key値() As String
        Return mClick直前の事業所Key
    End Function

    ''' <summary>
    ''' Decides whether a row click may go ahead. It rejects non-office keys, checks for missing
    ''' office settings on balloon screens, and then lets the client cancel. If the click is not
    ''' cancelled, the key is remembered as the last click.
    ''' </summary>
    Private Sub 事業所リストForm_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData, ByRef クリック直前のObj As cComboData, ByRef クリックされようとしているObj As cComboData)
        If クライアントClass Is Nothing Then Exit Sub

        ' Selection is cancelled whenever the first two characters of the key fail Is数値. Header
        ' row keys begin with a tab character.
        If fc.s文字関係.Is数値(Mid(クリックされようとしているObj.内部キー, 1, 2), True, True) = False Then
            'サービス種類ごとの自社事業所指定が行われていない場合には、対処できないように処理
            isCancel = True
            Exit Sub
        End If

        ' On balloon screens, the office's default indexed property, given the schedule's service
        ' kind, returns a list of unset items. If the list is non-empty they are shown in a
        ' message, and the click is cancelled unless Shift is held down.
        If TypeOf クライアントClass Is c吹き出し_画面_共通 Then
            Dim iサービス As Integer = CType(クライアントClass, c吹き出し_画面_共通).スケジュール_請求_基本().intサービス種類
            Dim 事業所情報キャッシュ_データ As cCashJigyosyo
            事業所情報キャッシュ_データ = mCashManager.Get_サービス事業所情報_PK_Key(クリックされようとしているObj.内部キー)
            Dim ary民国歴 As List(Of String) = 事業所情報キャッシュ_データ(iサービス)
            If ary民国歴.Count > 0 Then
                'エラー指摘
                Dim sMsg As String = "事業所情報に未設定項目が見つかったので、設定してください。" & vbCrLf &
                                      fc.s文字関係.RepeatString(70, "-") & vbCrLf &
                                      edit事業所情報ツールチップ(事業所情報キャッシュ_データ, iサービス) & vbCrLf
                Dim itmエラー内容 As String
                For Each itmエラー内容 In ary民国歴
                    ' sMsg already holds the heading here, so each listed item starts on a new
                    ' line.
                    If "" <> sMsg Then sMsg &= vbCrLf
                    sMsg &= "  ・" & itmエラー内容
                Next

                MsgBox(sMsg)
                If My.Computer.Keyboard.ShiftKeyDown = False Then
                    isCancel = True
                    Exit Sub
                End If
            End If
        End If

        Dim 前回の分類 As String = ""
        If クリック直前のObj Is Nothing = False Then
            前回の分類 = クリック直前のObj.内部キー
        End If

        ' The pending key must be set before the client call and cleared after it. The client
        ' reads it only during カテゴリ別共通リスト_Clicking.
        mClickingされようとしている事業所Key = クリックされようとしているObj.内部キー
        クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)
        mClickingされようとしている事業所Key = ""
        ' Only a click that was not cancelled moves the highlight, so a refused click leaves the
        ' previous row marked.
        If isCancel = False AndAlso クリックされようとしているObj Is Nothing = False Then
            mClick直前の事業所Key = クリックされようとしているObj.内部キー
        End If
    End Sub
    ''' <summary>
    ''' Acts only when the clicked key differs from Selected事業所Key. The client is therefore not
    ''' notified again for the row that is already selected.
    ''' </summary>
    Private Sub 事業所リストForm_MyClick(ByVal Index As Integer, ByRef obj As cComboData)
        If クライアントClass Is Nothing Then Exit Sub

        If mIs再帰呼び出し回避 Then Exit Sub
        mIs再帰呼び出し回避 = True

        If mFirstCare_共通情報.Selected事業所Key <> obj.内部キー Then
            mClickingされようとしている事業所Key = ""
            mFirstCare_共通情報.Selected事業所Key = obj.内部キー
            クライアントClass.カテゴリ別共通リスト_Click(obj.内部キー)
        End If

        mIs再帰呼び出し回避 = False
    End Sub
    ''' <summary>
    ''' The clicked reading-tab index becomes the reading-row option, and the list is rebuilt in
    ''' full.
    ''' </summary>
    Private Sub 事業所リストForm_MySelectYomi(ByVal Index As Integer)
        JigyosyoListOptionYomi = Index
        Renew事業所リスト(True)
    End Sub
    ''' <summary>
    ''' Ignores changes while the combo is hidden or has no selection. The client may refuse, in
    ''' which case the previous item is put back. Otherwise the new code is stored and the list
    ''' rebuilt. Choosing 9999 stores 46 with the 委託先 flag set.
    ''' </summary>
    Private Sub 事業所リストForm_cmbサービス種類_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim cmb As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)
        If cmb.Visible = False OrElse cmb.SelectedIndex < 0 Then Exit Sub

        If クライアントClass Is Nothing Then Exit Sub
        Dim isCancel As Boolean = False
        クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)
        If isCancel Then
            cmb.SelectedItem = m選択済_サービス種類_絞り込み条件データ
            Exit Sub
        End If
        m選択済_サービス種類_絞り込み条件データ = CType(cmb.SelectedItem, cComboData)

        Dim newサービス用語_見出し番号 As Integer = fc.ToInt(m選択済_サービス種類_絞り込み条件データ.内部キー, False)
        ' AndAlso binds tighter than OrElse. The list is rebuilt when the code changed, or when
        ' the flag and a stored 9999 disagree. For example, with the flag True and 46 stored,
        ' picking 9999 again gives 9999 ≠ 46, so the list is rebuilt.
        If newサービス用語_見出し番号 <> JigyosyoListOptionSyurui _
            OrElse Is包括支援_委託先事業所指定 AndAlso 9999 <> JigyosyoListOptionSyurui _
            OrElse Is包括支援_委託先事業所指定 = False AndAlso 9999 = JigyosyoListOptionSyurui Then

            JigyosyoListOptionSyurui = newサービス用語_見出し番号
            If 9999 = JigyosyoListOptionSyurui Then
                Is包括支援_委託先事業所指定 = True
                JigyosyoListOptionSyurui = 46
            Else
                Is包括支援_委託先事業所指定 = False
            End If
            Renew事業所リスト(True)
        End If

    End Sub
    ''' <summary>
    ''' A checked box means invalid offices are listed. The list is rebuilt only when the resulting
    ''' flag actually changes.
    ''' </summary>
    Private Sub 事業所リストForm_無効_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim cmb As System.Windows.Forms.CheckBox = CType(sender, System.Windows.Forms.CheckBox)
        If cmb.Visible = False Then Exit Sub

        Dim new事業所有効_フラグ As Boolean = Not cmb.Checked
        If new事業所有効_フラグ <> JigyosyoListOptionYuko Then
            JigyosyoListOptionYuko = new事業所有効_フラグ
            Renew事業所リスト(True)
        End If

    End Sub
    ''' <summary>
    ''' Searches the rows on screen for the key. On a match it selects that row and stores the key
    ''' as shared selection. If no row matches, every selection is cleared.
    ''' </summary>
    Public Sub SelectJigyosyoList(ByVal FK_事業所 As String)
        Dim cd As cComboData
        Dim i As Integer
        For i = 0 To 事業所リストForm.MyNameList1.MySelectList1.List.Count - 1
            cd = 事業所リストForm.MyNameList1.MySelectList1.List.Item(i)
            If cd.内部キー = FK_事業所 Then
                事業所リストForm.MyNameList1.MySelectList1.ListIndex = (i)
                mFirstCare_共通情報.Selected事業所Key = FK_事業所
                Exit Sub
            End If
        Next
        UnSelectJigyosyoList()
    End Sub
    ''' <summary>
    ''' Clears the click keys and the shared selection, then repaints with no row selected.
    ''' </summary>
    Public Sub UnSelectJigyosyoList()
        If 事業所リストForm Is Nothing Then Exit Sub
        mClick直前の事業所Key = "" '更新時に、変なキーでリストアップしないよう、リセット
        Click事業所_内部キー = "" '更新時に、変なキーでリストアップしないよう、リセット
        mFirstCare_共通情報.Selected事業所Key = ""

        With 事業所リストForm
            .MyNameList1.MySelectList1.ListIndex = -1
            .MyNameList1.MySelectList1.Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Swaps each entry for the current cache object with the same key, keeping positions. If the
    ''' selected office is still at the same index, the list is only repainted. Otherwise the index
    ''' is moved to it, which becomes -1 when the office is not found.
    ''' </summary>
    Public Sub RefreshJigyosyoList()
        If 事業所リストForm Is Nothing Then Exit Sub
        Is事業所リストRefresh中 = True

        Dim sv As Integer = 事業所リストForm.MyNameList1.ListIndex
        Dim New_sv As Integer = -1

        Dim i As Integer
        For i = 0 To JigyosyoList.Length - 1
            If JigyosyoList(i) Is Nothing Then Continue For
            JigyosyoList(i) = mCashManager.Get_サービス事業所情報_PK_Key(JigyosyoList(i).PK_サービス事業者)
            If "" <> mFirstCare_共通情報.Selected事業所Key AndAlso JigyosyoList(i).PK_サービス事業者 = mFirstCare_共通情報.Selected事業所Key Then
                New_sv = i
            End If
        Next
        If New_sv >= 0 AndAlso New_sv = sv Then
            事業所リストForm.MyNameList1.Refresh()
        Else
            事業所リストForm.MyNameList1.ListIndex = (New_sv)
        End If
        Is事業所リストRefresh中 = False
    End Sub

    ''' <summary>
    ''' Reads the cache change flag and resets it, so each change is handled once. When isNoUpdate
    ''' is True nothing is rebuilt, but True is still returned whenever a change was flagged.
    ''' </summary>
    Public Function キャッシュ自動更新(ByVal isNoUpdate As Boolean) As Boolean
        キャッシュ自動更新 = False
        Dim is事業所情報マスター保存済み As en.キャッシュ更新状態 = mCashManager.IsCash更新あり_事業所情報
        mCashManager.IsCash更新あり_事業所情報 = en.キャッシュ更新状態.更新なし

        If is事業所情報マスター保存済み = en.キャッシュ更新状態.更新あり Then
            If isNoUpdate = False Then
                ' A changed length forces a full renew. With the same length, keys are compared
                ' position by position against the rows on screen. Any difference forces a renew,
                ' and otherwise entries are refreshed in place.
                Dim Old事業所情報数 As Integer = JigyosyoList.Length
                make事業所リスト()
                If Old事業所情報数 <> JigyosyoList.Length Then
                    Renew事業所リスト(True)
                Else
                    Dim process As Boolean = False
                    ' cnt counts only non-Nothing entries, so it lines up with row numbers on
                    ' screen.
                    Dim cnt As Integer = -1
                    Dim i As Integer
                    For i = 0 To JigyosyoList.Length - 1
                        If JigyosyoList(i) Is Nothing Then Continue For
                        cnt += 1
                        If 事業所リストForm IsNot Nothing Then
                            If cnt < 事業所リストForm.MyNameList1.MySelectList1.List.Count Then
                                If JigyosyoList(i).PK_サービス事業者 <> 事業所リストForm.MyNameList1.MySelectList1.List.Item(cnt).内部キー Then
                                    process = True
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                    If process Then
                        Renew事業所リスト(True)
                    Else
                        RefreshJigyosyoList()
                    End If
                End If
            End If
            キャッシュ自動更新 = True
        ElseIf is事業所情報マスター保存済み = en.キャッシュ更新状態.更新_レコード増減あり Then
            'レコードの増減を伴ったキャッシュ更新が行われたとき、リスト更新をかける
            If isNoUpdate = False Then
                Renew事業所リスト(True)
            End If
            キャッシュ自動更新 = True
        End If


    End Function
    ''' <summary>
    ''' With isRenew True, キャッシュ自動更新 only clears the change flag, and Renew事業所リスト does the rebuild.
    ''' With False, the cache check alone decides what is redone.
    ''' </summary>
    Public Sub RenewCashAndJigyosyoList(Optional ByVal isRenew As Boolean = False)
        キャッシュ自動更新(isRenew)
        If isRenew Then
            Renew事業所リスト(isRenew) 'renew_事業所リスト()と事業所リスト()を同じイベントで処理させるとおかしくなるため。
        End If
    End Sub
    ''' <summary>
    ''' Clearing both click keys stops an old selection from being carried into the rebuilt graph
    ''' list.
    ''' </summary>
    Public Sub 事業者_実績推移グラフ専用_Renew事業所リスト()
        mClick直前の事業所Key = ""
        Click事業所_内部キー = ""
        Renew事業所リスト(True)
    End Sub
    ''' <summary>
    ''' Rebuilds JigyosyoList and brings the rows on screen in line with it. Rows are fully cleared
    ''' and re-added when the list is empty or a renew is forced, and otherwise updated by position.
    ''' Finally the previously selected office is selected again.
    ''' </summary>
    Public Sub Renew事業所リスト(Optional ByVal isRenew As Boolean = False)
        事業所リスト_Init(Nothing)

        ' A click key that is still pending becomes the shared selection before the rebuild, then
        ' is cleared.
        If mClick直前の事業所Key <> "" Then
            mFirstCare_共通情報.Selected事業所Key = mClick直前の事業所Key
            mClick直前の事業所Key = "" '更新時に、変なキーでリストアップしないよう、リセット
        End If
        If 事業所リストForm Is Nothing Then Exit Sub

        Dim lst As MyNameList = 事業所リストForm.MyNameList1
        If lst Is Nothing Then
            MsgBox("MyNameListのインスタンスがNothing", MsgBoxStyle.OkOnly)
            If fc._IsDebug() Then
                Stop
            End If
        End If
        Dim cd_temp As cComboData
        Dim ii As Integer

        ' Outside the schedule, record and day-schedule screens, favourites slot 0 is kept with
        ' the own company's valid office as its first entry.
        If Run.MajorNo <> en.タブボタン_番号.予定管理 AndAlso Run.MajorNo <> en.タブボタン_番号.実績管理 AndAlso Run.MinorNo <> en.タブシート_番号.日常業務_デイスケジュール AndAlso Run.MinorNo <> en.タブシート_番号.日常業務_提供_デイスケジュール Then
            '自社を先頭に、先頭に１件だけ追加。
            Dim j自社情報 As cデータ_登録_自社情報 = mCashManager.Get自社情報
            Dim cashJigyosyo As cCashJigyosyo = Nothing
            If j自社情報 IsNot Nothing AndAlso 優先JigyosyoList IsNot Nothing AndAlso 優先JigyosyoList(0) IsNot Nothing AndAlso 優先JigyosyoList(0).Count > 0 Then
                ' If the first favourite's office number differs from the own company's, it is
                ' replaced by the valid cached office with that number, and a full renew is
                ' forced.
                If j自社情報.事業所番号 <> 優先JigyosyoList(0)(0).事業所番号 Then
                    isRenew = True
                    For Each cashJigyosyo In mCashManager.mJigyosyoJoho_V2
                        If cashJigyosyo Is Nothing = False AndAlso j自社情報.事業所番号 = cashJigyosyo.事業所番号 AndAlso "" <> cashJigyosyo.有効フラグ Then
                            優先JigyosyoList(0)(0) = cashJigyosyo
                            Exit For
                        End If
                    Next
                End If
            ElseIf 優先JigyosyoList Is Nothing OrElse 優先JigyosyoList(0) Is Nothing OrElse 優先JigyosyoList(0).Count = 0 Then
                優先JigyosyoList = New System.Collections.Generic.List(Of cCashJigyosyo)(99) {}
                優先JigyosyoList(0) = New System.Collections.Generic.List(Of cCashJigyosyo)
                ' This branch has created 100 favourites slots (0 to 99), indexed by service code.
                ' Slot 0 receives the own company's valid office if one exists.
                If j自社情報 IsNot Nothing Then
                    For Each cashJigyosyo In mCashManager.mJigyosyoJoho_V2
                        If cashJigyosyo Is Nothing = False AndAlso "" <> cashJigyosyo.有効フラグ Then
                            If j自社情報.事業所番号 = cashJigyosyo.事業所番号 Then
                                優先JigyosyoList(0).Add(cashJigyosyo)
                                isRenew = True
                                Exit For
                            End If
                        End If
                    Next
                End If

            End If

            ' The service-office and その他情報 registration sheets keep their filter. Contact and FAX
            ' sheets force a full renew. Other sheets reset the service filter to 0, forcing a
            ' renew only if it was not 0 already.
            If Run.MajorNo = en.タブボタン_番号.各種登録情報 AndAlso (Run.MinorNo = en.タブシート_番号.各種登録情報_サービス事業所 OrElse Run.MinorNo = en.タブシート_番号.各種登録情報_その他情報) Then
            ElseIf Run.MinorNo = en.タブシート_番号.フロント業務_FAX連絡票 OrElse Run.MinorNo = en.タブシート_番号.日常業務_連絡票 OrElse Run.MinorNo = en.タブシート_番号.日常業務_提供_連絡票 Then
                isRenew = True
            Else
                If 0 <> JigyosyoListOptionSyurui Then
                    isRenew = True
                    JigyosyoListOptionSyurui = 0
                End If

            End If
        End If


        With lst
            make事業所リスト()

            ' Any forced or empty-list case ends as a full clear and re-add. The later add/update
            ' choice depends on it.
            If .ListCount = 0 Or isRenew Then
                isRenew = True
                .ListClear()
            End If
            .BeginUpdate()

            Dim listNo As Integer = 0
            Dim old気になってる人リストIndex As Integer = -1
            Dim Oldcnt As Integer = .ListCount
            Dim n As Integer
            Dim j As cCashJigyosyo
            For Each j In JigyosyoList
                If j Is Nothing = False Then
                    Dim kobetu As String = j.GetKobetuMeisyoWrapper(JigyosyoListOptionSyurui)
                    Dim fcolor As System.Drawing.Color
                    Dim bcolor As System.Drawing.Color

                    fcolor = System.Drawing.Color.Black
                    bcolor = Run.Get背景色と枠色(Run.MajorNo)

                    ' Row key is the office key. Its text is a space followed by the first 8
                    ' characters of the per-service name, because the first format slot is empty.
                    cd_temp = New cComboData(" ", j.PK_サービス事業者)
                    cd_temp.表示テキスト情報 = New System.Collections.Generic.List(Of cComboData.ComboTextItem)
                    Dim ComboTextItem1 As cComboData.ComboTextItem = Nothing
                    ComboTextItem1.表示位置 = 2
                    ComboTextItem1.表示色 = fcolor
                    ComboTextItem1.表示テキスト = String.Format("{0} {1}", "", Mid(kobetu, 1, 8))
                    cd_temp.表示テキスト情報.Add(ComboTextItem1)


                    If isRenew = True OrElse listNo >= Oldcnt Then
                        .ListAdd(cd_temp)
                    Else
                        .ListUpd(listNo, cd_temp)
                    End If
                    ' On the service-office registration sheet the row is reselected from
                    ' Selected事業所Key. Elsewhere it is reselected from Selected保険外サービス提供者Key.
                    If Run.MinorNo = en.タブシート_番号.各種登録情報_サービス事業所 Then
                        If j.PK_サービス事業者 = mFirstCare_共通情報.Selected事業所Key Then
                            old気になってる人リストIndex = listNo
                        End If
                    Else
                        If j.PK_サービス事業者 = mFirstCare_共通情報.Selected保険外サービス提供者Key Then
                            old気になってる人リストIndex = listNo
                        End If
                    End If
                    listNo += 1
                End If
            Next

            ' Surplus rows from listNo to the end are deleted from the last one down, so indexes
            ' of rows not yet deleted stay valid.
            If UBound(JigyosyoList) - 1 < .ListCount Then
                For n = .ListCount - 1 To listNo Step -1
                    .ListDel(n)
                Next
            End If


            .EndUpdate()

            ' The row is reselected only when the remembered office appears in the new list.
            If old気になってる人リストIndex >= 0 Then
                .ListIndex = (old気になってる人リストIndex)
            End If
        End With


    End Sub
    ''' <summary>
    ''' Returns True when forced, or when the reading, service, balloon service or month option
    ''' differs from the last snapshot. It then stores all five options, including validity, as the
    ''' new snapshot.
    ''' </summary>
    Private Function isNeedRenew(ByVal isRenew As Boolean) As Boolean
        isNeedRenew = False
        If isRenew = True Then isNeedRenew = True

        If JigyosyoListOptionYomi <> oldJigyosyoListOptionYomi _
        Or JigyosyoListOptionSyurui <> oldJigyosyoListOptionSyurui _
        Or JigyosyoListOptionFukidasiSyurui <> oldJigyosyoListOptionFukidasiSyurui _
        Or JigyosyoListOptionNengetu <> oldJigyosyoListOptionNengetu Then
            isNeedRenew = True
        End If

        oldJigyosyoListOptionYomi = JigyosyoListOptionYomi
        oldJigyosyoListOptionSyurui = JigyosyoListOptionSyurui
        oldJigyosyoListOptionFukidasiSyurui = JigyosyoListOptionFukidasiSyurui
        oldJigyosyoListOptionNengetu = JigyosyoListOptionNengetu
        oldJigyosyoListOptionYuko = JigyosyoListOptionYuko
    End Function
    ''' <summary>
    ''' Builds JigyosyoList from the cache. Each office is classed into a kana row and filtered, and
    ''' headers are inserted and given counts. Favourites are placed first when the view is
    ''' unfiltered by reading and shows valid offices.
    ''' </summary>
    Private Sub make事業所リスト()
        System.Diagnostics.Debug.Print("Enter make事業所リスト：" & Now())
        Dim sC As Integer
        Dim I As Integer 'カウンタ

        ' Schedule and record tabs use the balloon service kind, except the trend graph and
        ' contact sheets, which keep JigyosyoListOptionSyurui.
        Dim ref列挙方法_見出し_適用 As Integer = JigyosyoListOptionSyurui
        If Run.MajorNo = en.タブボタン_番号.予定管理 OrElse (Run.MajorNo = en.タブボタン_番号.実績管理 AndAlso _
              Run.MinorNo <> en.タブシート_番号.実績管理_推移グラフ AndAlso _
              Run.MinorNo <> en.タブシート_番号.フロント業務_FAX連絡票 AndAlso _
              Run.MinorNo <> en.タブシート_番号.日常業務_連絡票 AndAlso _
              Run.MinorNo <> en.タブシート_番号.日常業務_提供_連絡票) Then
            ref列挙方法_見出し_適用 = JigyosyoListOptionFukidasiSyurui
        End If
        ' The size leaves room for every cached office plus one spare. With reading option 1, the
        ' ten extra slots give room for up to 11 headers.
        Dim JigyosyoList_temp(UBound(mCashManager.mJigyosyoJoho_V2) + 1) As cCashJigyosyo
        If 1 = JigyosyoListOptionYomi Then
            JigyosyoList_temp = New cCashJigyosyo(UBound(mCashManager.mJigyosyoJoho_V2) + 10 + 1) {}
        End If

        Dim cnt As Integer = -1
        Dim 行Flag() As Boolean = {False, False, False, False, False, False, False, False, False, False, False, False}
        ' Indexes 1 to 10 list the kana of each row, including voiced forms. Index 0 is empty, so
        ' it never matches.
        Dim col着信履歴段数() As String = {"", "あいうえお", "かきくけこがぎぐげご", "さしすせそざじずぜぞ", "たちつてとだぢづでど", "なにぬねの", "はひふへほばびぶべぼぱぴぷぺぽ", "まみむめも", "やゆよ", "らりるれろ", "わ"}

        JigyosyoList全事業所数 = 0
        Dim iサ行 As Integer = 0
        For I = 0 To mCashManager.mJigyosyoJoho_V2.Length - 1
            Dim j事業所情報 As cCashJigyosyo = mCashManager.mJigyosyoJoho_V2(I)
            If j事業所情報 Is Nothing Then Continue For
            ' Scans rows 10 down to 1 for the first furigana character, converted to hiragana. For
            ' example, "ガ" becomes "が" and lands in row 2. A blank or unmatched character ends the
            ' loop at 0 and is given row 11 (the others row).
            iサ行 = 10 '検索対象の行があれば、上書き
            Do
                If "" <> fc.s文字関係.To全角ひらがな(Mid(j事業所情報.名称_フリガナ, 1, 1)) AndAlso InStr(col着信履歴段数(iサ行), fc.s文字関係.To全角ひらがな(Mid(j事業所情報.名称_フリガナ, 1, 1))) > 0 Then Exit Do
                iサ行 -= 1
            Loop While iサ行 >= 1
            If iサ行 = 0 Then iサ行 = 11 'Zend

            Dim iIsUse As Boolean = True
            Dim i号帳_処理_前 As Integer = ref列挙方法_見出し_適用
            ' An office also passes if it serves the preventive counterpart code. In the 包括支援
            ' edition a 43 filter keeps 43 as its own counterpart.
            Dim i号帳_処理_後 As Integer = c請求_基本.Get居宅To予防_サービス種類(ref列挙方法_見出し_適用)
            If m認証.Is包括支援版 AndAlso 43 = i号帳_処理_前 Then i号帳_処理_後 = i号帳_処理_前

            ' The two comparisons run left to right: (有効フラグ = "1") <> option. An office is dropped
            ' when its validity state differs from the requested one.
            If j事業所情報.有効フラグ = "1" <> JigyosyoListOptionYuko Then iIsUse = False
            If ref列挙方法_見出し_適用 <> 0 Then
                If j事業所情報.GetTantoService(i号帳_処理_前) = False AndAlso _
                    j事業所情報.GetTantoService(i号帳_処理_後) = False Then
                    ' With a 43 filter, an office serving 46 that is not a 委託先 is still kept.
                    If 43 = ref列挙方法_見出し_適用 AndAlso _
                        j事業所情報.GetTantoService(46) AndAlso _
                        Not j事業所情報.詳細_介護予防居宅介護支援_委託先 Then
                    Else
                        iIsUse = False
                    End If
                End If
            End If
            If Is包括支援_委託先事業所指定 Then
                If j事業所情報.詳細_介護予防居宅介護支援_委託先 Then
                Else
                    iIsUse = False
                End If
            End If

            ' Counted before the reading-row filter, so the footer total stays the same when a
            ' reading tab is picked.
            If iIsUse Then JigyosyoList全事業所数 = JigyosyoList全事業所数 + 1


            If JigyosyoListOptionYomi > 1 Then
                If iサ行 <= 0 OrElse _
                   Not (JigyosyoListOptionYomi = 1 Or iサ行 = JigyosyoListOptionYomi - 1) Then iIsUse = False
            End If
            If iIsUse Then
                ' The first office in a row inserts that row's header. With reading option 1,
                ' headers for any earlier rows not yet flagged are inserted too.
                If 行Flag(iサ行) = False Then
                    Dim sugestedj事業所 As New cCashJigyosyo
                    Dim 改行_開始段数 As Integer = 1
                    If 1 = JigyosyoListOptionYomi Then
                        改行_開始段数 = 1
                    Else
                        改行_開始段数 = iサ行
                    End If
                    Dim i段 As Integer
                    For i段 = 改行_開始段数 To iサ行
                        If 行Flag(i段) = False Then
                            行Flag(i段) = True
                            cnt = cnt + 1
                            sugestedj事業所 = New cCashJigyosyo
                            With sugestedj事業所
                                ' Row 11 is past the 10-character string, so Mid gives "" and the
                                ' key becomes tab + "行". Disp行情報 shows that as "その他".
                                .PK_サービス事業者 = vbTab & Mid("あかさたなはまやらわ", i段, 1) & "行"
                            End With
                            JigyosyoList_temp(cnt) = sugestedj事業所
                        End If
                    Next

                End If
                cnt = cnt + 1
                j事業所情報.YomiIndex = iサ行
                JigyosyoList_temp(cnt) = j事業所情報
            End If
        Next
        ' With reading option 1, rows that got no office still get a header at the end, so every
        ' row heading is listed.
        If 1 = JigyosyoListOptionYomi Then
            For I = 1 To 行Flag.Length - 1
                If 行Flag(I) = False Then
                    cnt = cnt + 1
                    Dim sugestedj事業所 As New cCashJigyosyo
                    With sugestedj事業所
                        .PK_サービス事業者 = vbTab & Mid("あかさたなはまやらわ", I, 1) & "行"
                    End With
                    JigyosyoList_temp(cnt) = sugestedj事業所
                End If
            Next
        End If

        ' Trims the buffer to the slots actually filled.
        ReDim Preserve JigyosyoList_temp(cnt)

        'ヘッダー挿入のためのカウント処理
        cnt = 0
        ' Walking backwards, each header gets the count of offices after it, up to the next
        ' header. For example, [あ header, office, office, か header] gives か " 0件" and あ " 2件".
        Dim I2 As Integer = UBound(JigyosyoList_temp)
        Do While I2 >= 0
            If vbTab = Mid(JigyosyoList_temp(I2).PK_サービス事業者, 1, 1) Then
                JigyosyoList_temp(I2).PK_サービス事業者 = JigyosyoList_temp(I2).PK_サービス事業者 & " " & cnt & "件"
                cnt = 0
            Else
                cnt = cnt + 1
            End If
            I2 = I2 - 1
        Loop

        ' Favourites go first only when not on the non-insurance sheet, reading is "all", valid
        ' offices are shown, and this service kind has favourites. They also appear again in the
        ' main list below.
        sC = 0
        '処理速度を上げるため、優先指定があるかどうかでメソッドの流れを分ける
        If Run.MinorNo <> en.タブシート_番号.各種登録情報_保険外サービス _
AndAlso JigyosyoListOptionYomi <= 1 _
AndAlso JigyosyoListOptionYuko _
AndAlso 優先JigyosyoList(ref列挙方法_見出し_適用) IsNot Nothing AndAlso 優先JigyosyoList(ref列挙方法_見出し_適用).Count > 0 Then
            Dim t優先List As System.Collections.Generic.List(Of cCashJigyosyo) = 優先JigyosyoList(ref列挙方法_見出し_適用)
            ReDim JigyosyoList(-1)
            Dim is登録済み As Boolean = True
            For I = 0 To t優先List.Count - 1
                is登録済み = True
                If JigyosyoList IsNot Nothing Then
                    ' A favourite whose key is already in JigyosyoList is skipped. The scan stops
                    ' early at an entry with an empty key.
                    For Each j As cCashJigyosyo In JigyosyoList
                        If j Is Nothing = False AndAlso "" = j.PK_サービス事業者 Then Exit For
                        If j.PK_サービス事業者 = t優先List(I).PK_サービス事業者 Then
                            is登録済み = False
                            Exit For
                        End If
                    Next
                End If
                If is登録済み = True Then
                    ReDim Preserve JigyosyoList(UBound(JigyosyoList) + 1)
                    JigyosyoList(UBound(JigyosyoList)) = t優先List(I)
                End If
            Next
            ' sC is the number of favourites. The main entries are copied in after them, and the
            ' array is resized to fit both exactly.
            sC = JigyosyoList.Length
            ReDim Preserve JigyosyoList(UBound(JigyosyoList) + JigyosyoList_temp.Length)
        Else
            ' Without favourites, the array is one slot longer than the entries, leaving a Nothing
            ' at the end.
            ReDim JigyosyoList(JigyosyoList_temp.Length)
            sC = 0
        End If

        For I = 0 To JigyosyoList_temp.Length - 1
            JigyosyoList(sC + I) = JigyosyoList_temp(I)
        Next
        System.Diagnostics.Debug.Print("Exit make事業所リスト：" & Now())

    End Sub
    ''' <summary>
    ''' Draws the column heading band with a 2-pixel strip of the surface colour at the bottom.
    ''' </summary>
    Public Sub 事業所リスト_ヘッダ描画(ByVal sender As My3Dパネル, ByVal g As Graphics, ByVal i表面色 As System.Drawing.Color)
        fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height, System.Drawing.Color.FromArgb(212, 216, 220), System.Drawing.Color.FromArgb(228, 230, 233))
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, sender.Height - 2, sender.Width, sender.Height, i表面色, i表面色, 1)
        fc.gグラフィック関係.draw文字列(g, 2, 4, "事業所番号", System.Drawing.Color.Black, "ＭＳ ゴシック", 9, True)
        fc.gグラフィック関係.draw文字列(g, 100, 4, "事業所名", System.Drawing.Color.Black, "ＭＳ ゴシック", 9, True)
        Select Case Run.MajorNo
            Case en.タブボタン_番号.予定管理
                Select Case Run.MinorNo
                    Case en.タブシート_番号.予定管理_TOP
                    Case en.タブシート_番号.予定管理_月間個人予定
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Draws the total office count right-aligned, 8 pixels from the edge. "##,##0" formats 1234 as
    ''' "1,234" and 0 as "0".
    ''' </summary>
    Public Sub 事業所リスト_フッタ描画(ByVal sender As My3Dパネル, ByVal g As Graphics, ByVal i表面色 As System.Drawing.Color)
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, sender.Width, sender.Height, i表面色, i表面色, 1)
        '　全事業所数を表示
        Dim flData As String = ""
        Dim ff As New System.Drawing.Font("ＭＳ ゴシック", 9, System.Drawing.FontStyle.Regular)
        Dim sizef As New System.Drawing.SizeF
        flData = "全事業所数：" & Format(JigyosyoList全事業所数, "##,##0") & "件"
        sizef = g.MeasureString(flData, ff)
        fc.gグラフィック関係.draw文字列(g, sender.Width - CInt(sizef.Width) - 8, 4, flData, System.Drawing.Color.Black, ff)
        ff.Dispose()

    End Sub

    ''' <summary>
    ''' Lists valid offices serving 43 or 46 after an "all" entry whose key is "". The name is taken
    ''' for 43, or for 46 when the 43 name is empty.
    ''' </summary>
    Public Sub 事業所リスト_make支援事業者コンボ(ByVal combo As System.Windows.Forms.ComboBox)

        combo.Items.Clear()

        combo.Items.Add(New cComboData("(全支援事業者)", ""))
        Dim jigyosyo As cCashJigyosyo
        Dim d事業所名 As String
        For Each jigyosyo In mCashManager.mJigyosyoJoho_V2
            If jigyosyo Is Nothing Then Continue For
            If "" = jigyosyo.有効フラグ Then Continue For
            If jigyosyo.GetTantoService(43) OrElse jigyosyo.GetTantoService(46) Then
                With combo.Items
                    d事業所名 = jigyosyo.GetKobetuMeisyo(43)
                    If "" = d事業所名 Then d事業所名 = jigyosyo.GetKobetuMeisyo(46)
                    .Add(New cComboData(d事業所名, jigyosyo.PK_サービス事業者))
                End With
            End If

        Next
        combo.SelectedIndex = 0

    End Sub

End Module
