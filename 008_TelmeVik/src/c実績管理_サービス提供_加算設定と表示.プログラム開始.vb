' Drives a screen that sets and shows additions and reductions on service records, in four page
' modes chosen by mPageNo: 0 all users for one date, 1 one user for a base year-month, 2 monthly
' by date, 3 monthly by user. initControls moves the per-service panels from a parts form onto
' クライアントForm, picks the first service-type button and fills the addition combos.
' クライアントForm_Myプログラム開始 shows or hides the header controls for the current page.
' カテゴリ別共通リスト_Clicking saves the combo choices for the user held in mクリック直前_FK_利用者, and
' カテゴリ別共通リスト_Click sets that field to the newly loaded user at its end, so Clicking must run
' before Click for the history to land on the user that was shown before. The page buttons reuse
' Clicking with a flag set, then dispatch to the chosen page.
Option Strict On
Option Explicit On

Partial Public Class c実績管理_サービス提供_加算設定と表示
    Inherits c一覧表示_基本クラス


#Region "メンバー"
    ''' <summary>
    ''' Calls the base start-up first, then lays out the header for the page in mPageNo. Pages 0 and
    ''' 1 swap between the target-date controls and the name and base-month controls. Pages 2 and 3
    ''' keep only year and month and rebuild the column headings as count columns.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        MyBase.クライアントForm_Myプログラム開始()

        With クライアントForm

            ' Hides the last service-type button. mサービス種類ボタンList and m居宅_サービスList are used index
            ' by index elsewhere, so this hides only the control and keeps its list slot.
            mサービス種類ボタンList(mサービス種類ボタンList.Length - 1).Visible = False

            If mPageNo = 0 Then '"全員指定_日付別"
                .lbl姓.Visible = False
                .lbl姓_かな.Visible = False
                .lbl名.Visible = False
                .lbl名_かな.Visible = False

                .lbl年月_年.Visible = True
                .lbl年月_月.Visible = True
                .lbl年月_日.Visible = True

                .lbl年月_タイトル_年号.Visible = True
                .lbl年月_タイトル_年.Visible = True
                .lbl年月_タイトル_月.Visible = True
                .lbl年月_タイトル_日.Visible = True
                .lbl年月_曜日.Visible = True

                .date対象年月日.Visible = True
                .lbl対象日.Visible = True

                .cmb基準年月.Visible = False
                .lbl基準年月.Visible = False
            ElseIf mPageNo = 1 Then '"利用者別_基準年月"
                .lbl姓.Visible = True
                .lbl姓_かな.Visible = True
                .lbl名.Visible = True
                .lbl名_かな.Visible = True

                .lbl年月_年.Visible = False
                .lbl年月_月.Visible = False
                .lbl年月_日.Visible = False

                .lbl年月_タイトル_年号.Visible = False
                .lbl年月_タイトル_年.Visible = False
                .lbl年月_タイトル_月.Visible = False
                .lbl年月_タイトル_日.Visible = False
                .lbl年月_曜日.Visible = False

                .date対象年月日.Visible = False
                .lbl対象日.Visible = False

                .cmb基準年月.Visible = True
                .lbl基準年月.Visible = True

                .lbl利用者名_月日.Text = "月日"
                ' Fills the name labels from mFirstCare_共通情報.Selected利用者Key, so that key has to be
                ' set before start-up on this page.
                show氏名()
            ElseIf mPageNo = 2 Then '"月別表示_日付毎"
                .lbl姓.Visible = False
                .lbl姓_かな.Visible = False
                .lbl名.Visible = False
                .lbl名_かな.Visible = False

                .lbl年月_年.Visible = True
                .lbl年月_月.Visible = True
                .lbl年月_日.Visible = False

                .lbl年月_タイトル_年号.Visible = True
                .lbl年月_タイトル_年.Visible = True
                .lbl年月_タイトル_月.Visible = True
                .lbl年月_タイトル_日.Visible = False
                .lbl年月_曜日.Visible = False

                .date対象年月日.Visible = False
                .lbl対象日.Visible = False

                .cmb基準年月.Visible = True
                .lbl基準年月.Visible = True

                ' The monthly pages turn off the attached buttons of the list and the bulk-setting
                ' panel, because they only show counts.
                .My一覧SelectList_日常業務_付帯1._MyIs付帯_ボタン_表示 = False

                .zBase一括設定.Visible = False
                ' The totals panel is moved into the spot the hidden bulk-setting panel held,
                ' which leaves no gap.
                .zBase合計.Location = .zBase一括設定.Location
                .lbl利用者名_月日.Text = "月日"
                .lbl開始時間.Text = "          利用者数"
                ' These offsets are added to the current Left values. Running this method a second
                ' time on the same form would shift the labels again.
                .lbl開始時間.Left = .lbl開始時間.Left + 6
                .lbl介護保険サービス名称.Left = .lbl介護保険サービス名称.Left + 70
                .lbl介護保険サービス名称.Text = "件数"
                .lbl画面別_対象XX件数.Left = .lbl画面別_対象XX件数.Left + 50
                ' Each total-count label is moved 10 pixels left and widened to 70 so it can hold
                ' the count values of the monthly view.
                For Each l As Label In m合計件数List
                    l.Left = l.Left - 10
                    l.Width = 70
                Next

            ElseIf mPageNo = 3 Then '"月別表示_利用者"
                .lbl姓.Visible = False
                .lbl姓_かな.Visible = False
                .lbl名.Visible = False
                .lbl名_かな.Visible = False

                .lbl年月_年.Visible = True
                .lbl年月_月.Visible = True
                .lbl年月_日.Visible = False

                .lbl年月_タイトル_年号.Visible = True
                .lbl年月_タイトル_年.Visible = True
                .lbl年月_タイトル_月.Visible = True
                .lbl年月_タイトル_日.Visible = False
                .lbl年月_曜日.Visible = False

                .date対象年月日.Visible = False
                .lbl対象日.Visible = False

                .cmb基準年月.Visible = True
                .lbl基準年月.Visible = True

                .My一覧SelectList_日常業務_付帯1._MyIs付帯_ボタン_表示 = False

                .lbl対象日.Visible = False
                .date対象年月日.Visible = False

                .zBase一括設定.Visible = False
                .zBase合計.Location = .zBase一括設定.Location
                .lbl利用者名_月日.Text = "利用者名"
                .lbl年月_タイトル_日.Visible = False
                .lbl年月_日.Visible = False
                .lbl年月_曜日.Visible = False
                ' The spaces in this heading place the visit-count and case-count titles over
                ' their columns, so changing the spacing moves the titles.
                .lbl開始時間.Text = "         利用回数　　　       件数"
                .lbl開始時間.Left = .lbl開始時間.Left + 10
                .lbl介護保険サービス名称.Text = ""
                .lbl画面別_対象XX件数.Left = .lbl画面別_対象XX件数.Left + 50
                For Each l As Label In m合計件数List
                    l.Left = l.Left - 10
                    l.Width = 70
                Next
            End If
        End With
        ' Clears IsUpdate after the layout changes, so the screen starts with no pending edit.
        IsUpdate = False

    End Sub




    '３０年度移行　

#End Region

#Region "前もって処理しておかねばならない類"


    ''' <summary>
    ''' Returns the service-type code for the first selected service-type button, read from
    ''' m居宅_サービスList at the same index. The two lists must therefore stay parallel.
    ''' </summary>
    Private Function selectedサービス種類ボタン番号() As Integer

        Dim Exit_Flag As Boolean = True

        For i As Integer = 0 To mサービス種類ボタンList.Length - 1
            If mサービス種類ボタンList(i)._MyIs選択状態 Then
                Return m居宅_サービスList(i)
            End If
        Next
        ' Returns 0 when no button is selected, and callers get that value as the service type.
        Return 0
    End Function

    ''' <summary>
    ''' Collects the choices of the addition combos before the selection in the shared list moves.
    ''' On page 1 it saves them as history for the user that was shown until now.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)


        ' The base handler runs only while moving to another screen, during a page or target-month
        ' change, or during a base-month click in the user list. An ordinary user switch skips it.
        If Not Me.Is他の画面へ移ろうとしているとき AndAlso Not mIs画面遷移または対象年月変更 AndAlso Not m利用者リスト.Is基準年月Click中 Then
        Else
            MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        End If

        Dim サービス種類 As Integer = selectedサービス種類ボタン番号()

        Dim s事業所FK(mCmb加減算List.Length - 1) As String
        For i As Integer = 0 To mCmb加減算List.Length - 1

            ' An empty string stands for no choice. That covers no selected item and also index 0,
            ' so the first combo entry counts as no choice.
            If mCmb加減算List(i).SelectedItem Is Nothing OrElse 0 = mCmb加減算List(i).SelectedIndex Then
                s事業所FK(i) = ""
            Else
                s事業所FK(i) = CType(mCmb加減算List(i).SelectedItem, cComboData).内部キー
            End If
        Next

        ' ReDim to -1 leaves an empty array, which drops the per-service options chosen earlier
        ' before the next user is loaded.
        ReDim mサービス種類別選択中オプションList(-1)

        If 1 = mPageNo Then '"利用者別_基準年月"
            ' mクリック直前_FK_利用者 still holds the previous user here, because Click only updates it
            ' afterwards. The saved combo keys therefore belong to that user.
            Save利用者別ヒストリ("", mクリック直前_FK_利用者, s事業所FK)

        Else

            For n As Integer = 0 To s事業所FK.Length - 1
            Next

        End If

    End Sub

    ''' <summary>
    ''' Loads the user picked in the shared list. It aligns the base-month combo and picks 居宅 or 予防
    ''' from that user's insurance, then rebuilds the combos and the list, and warns when the user
    ''' has no record for the current service type.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)

        '0:"全員指定_日付別"
        '1:"利用者別_基準年月"
        '2:"月別表示_日付毎"
        '3:"月別表示_利用者"
        If PK_Key = "" Then Return

        ' Stores the key in the shared info first, because show氏名 and the later steps read the
        ' user from there.
        mFirstCare_共通情報.Selected利用者Key = PK_Key

        show氏名()

        ' When the user list has a base month, the matching combo entry is selected. For example,
        ' a list month equal to the date key of the third combo item selects that item.
        If Not mAdo.isNullDate(m利用者リスト.RiyosyaListOptionNengetu) Then

            For Each cb As cComboData In クライアントForm.cmb基準年月.Items

                If CDate(cb.内部キー) = m利用者リスト.RiyosyaListOptionNengetu Then
                    ' If the matching item is already selected, setting SelectedItem would not
                    ' change the selection. The month handler is called directly instead, so the
                    ' data is still reloaded.
                    If cb.Equals(クライアントForm.cmb基準年月.SelectedItem) Then
                        クライアントForm_cmb基準年月Click(クライアントForm.cmb基準年月, System.EventArgs.Empty)
                    Else
                        クライアントForm.cmb基準年月.SelectedItem = cb
                    End If
                    Exit For
                End If
            Next
        End If

        '2019/11/02一応参照なのでMYInfo利用者検索型ではなく、DB検索型を取得
        Dim c利用者 As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)

        ' The insurance info for the first day of the selected month decides whether the user is
        ' shown under 居宅 (Option居宅予防 = 1) or 予防 (Option居宅予防 = 2).
        If クライアントForm.cmb基準年月.SelectedItem IsNot Nothing Then

            Dim Hokensyo As cCashHokensyo = c利用者.GetHokensyoInf(CType(CType(クライアントForm.cmb基準年月.SelectedItem, cComboData).内部キー, Date), False, "")
            If Hokensyo.IsYobo Then
                クライアントForm.MyBtn居宅._MyIs選択状態 = False
                クライアントForm.MyBtn予防._MyIs選択状態 = True
                Option居宅予防 = 2
            Else
                クライアントForm.MyBtn居宅._MyIs選択状態 = True
                クライアントForm.MyBtn予防._MyIs選択状態 = False
                Option居宅予防 = 1
            End If
            クライアントForm.MyBtn居宅.Refresh()
            クライアントForm.MyBtn予防.Refresh()

        End If

        ' The combos and the list are rebuilt only after Option居宅予防 is set, because the 居宅 or 予防
        ' choice has to be in place first.
        setCombo加減算()

        refresh一覧()

        Dim Get実績Is存在 As Boolean
        Dim 選択中FK_種類 As Integer
        Dim s施設サービス名 As String

        ' Checks whether any loaded date row belongs to this user. When m利用者日付別_全利用者List is
        ' Nothing, no warning is given.
        If m利用者日付別_全利用者List IsNot Nothing Then
            Get実績Is存在 = False
            For Each list As c一覧_実績_加減算_日付別 In m利用者日付別_全利用者List


                If c利用者.PK_Key = list.FK_利用者 Then
                    Get実績Is存在 = True
                    Exit For
                End If
            Next

            ' With no matching row, the message names the selected service type. Under 予防 the 居宅
            ' code is first converted to its 予防 code, so the short name matches what is on screen.
            If Get実績Is存在 = False Then
                選択中FK_種類 = selectedサービス種類ボタン番号()

                If 2 = Option居宅予防 Then
                    選択中FK_種類 = c請求_基本.Get居宅To予防_サービス種類(選択中FK_種類)
                End If

                s施設サービス名 = c請求_基本.Getサービス種類名称(選択中FK_種類, en.Getサービス種類名称_オプション.短縮名)

                MsgBox(c利用者.simei & " さんの [" & s施設サービス名 & "] の実績は存在しません")
            End If
        End If

        showその他日付()

        ' Remembers this user, so the next Clicking saves its history under this key.
        mクリック直前_FK_利用者 = PK_Key

        If 1 = mPageNo Then  '"利用者別_基準年月"

        End If


    End Sub

    ''' <summary>
    ''' Returns an empty string for every index, so on page 1 the preselected additions start out
    ''' empty.
    ''' </summary>
    Private Function getヒストリ(ByVal i番号 As Integer) As String


        Return ""
    End Function

    ''' <summary>
    ''' Copies the kana and kanji family and given names of the selected user onto the header
    ''' labels.
    ''' </summary>
    Private Sub show氏名()
        '2019/11/02一応参照なのでMYInfo利用者検索型ではなく、DB検索型を取得
        Dim wInfRiyosya As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)

        With クライアントForm

            .lbl姓_かな.Text = wInfRiyosya.KanaSei
            .lbl名_かな.Text = wInfRiyosya.KanaMei
            .lbl姓.Text = wInfRiyosya.Sei
            .lbl名.Text = wInfRiyosya.Mei

        End With

    End Sub

    ''' <summary>
    ''' Handles the four page buttons. It first runs the usual pre-switch save, then dispatches to
    ''' page 0 to 3 of the same tab sheet.
    ''' </summary>
    Private Sub クライアントForm_btn画面遷移Click(sender As Object, e As EventArgs)

        ' The flag makes the condition in Clicking false, so the base handler runs for this page
        ' switch.
        mIs画面遷移または対象年月変更 = True
        Dim isCancel As Boolean = False

        カテゴリ別共通リスト_Clicking(isCancel)
        ' The flag is reset before the cancel check, so it is not left set when the switch is
        ' cancelled.
        mIs画面遷移または対象年月変更 = False

        If isCancel Then Return

        With クライアントForm
            ' Only page 0, dates for all users, shows the 居宅 and 予防 buttons. The other three pages
            ' hide them before dispatching.
            If sender.Equals(.btn日付別設定_全利用者) Then
                クライアントForm.MyBtn居宅.Visible = True
                クライアントForm.MyBtn予防.Visible = True
                ' When fc.Is施設系 is true, no page is dispatched, so these buttons only change the
                ' visibility of 居宅 and 予防.
                If fc.Is施設系 Then

                Else
                    Call Run.DispatchPage(en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_加算と表示, 0, False)
                End If
            ElseIf sender.Equals(.btn利用者別設定_基準年月) Then
                クライアントForm.MyBtn居宅.Visible = False
                クライアントForm.MyBtn予防.Visible = False
                If fc.Is施設系 Then

                Else
                    Call Run.DispatchPage(en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_加算と表示, 1, False)
                End If
            ElseIf sender.Equals(.btn月別表示_日付毎) Then
                クライアントForm.MyBtn居宅.Visible = False
                クライアントForm.MyBtn予防.Visible = False
                If fc.Is施設系 Then

                Else
                    Call Run.DispatchPage(en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_加算と表示, 2, False)
                End If
            ElseIf sender.Equals(.btn月別表示_利用者毎) Then
                クライアントForm.MyBtn居宅.Visible = False
                クライアントForm.MyBtn予防.Visible = False
                If fc.Is施設系 Then
                Else
                    Call Run.DispatchPage(en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_加算と表示, 3, False)
                End If
            End If
        End With

    End Sub


    ''' <summary>
    ''' Moves one panel from the parts form onto クライアントForm, at the position of zBase実績事象_項目無し. All
    ''' the panels placed this way share that one spot.
    ''' </summary>
    Private Function set実績_事象パネル(ByVal basePanel As Panel) As Panel

        Dim btn As Control

        ' The panel is taken out of its parent before it is added, so it belongs to one control
        ' collection only.
        basePanel.Parent.Controls.Remove(basePanel)

        With クライアントForm

            .Controls.Add(basePanel)
            basePanel.Left = .zBase実績事象_項目無し.Left
            basePanel.Top = .zBase実績事象_項目無し.Top

            ' Only buttons that sit directly in the panel are wired to the shared setting handler.
            ' Buttons inside nested containers do not get it.
            For Each btn In basePanel.Controls
                If TypeOf btn Is Button Then
                    AddHandler btn.Click, AddressOf クライアントForm_btn実績事象_設定Click

                End If
            Next


            ' Brings the panel to the front so it covers the placeholder panel at the same spot.
            basePanel.BringToFront()

            Return basePanel

        End With

    End Function


    ''' <summary>
    ''' Sets up the screen once. It moves the per-service panels in, enables the service buttons,
    ''' sets the 居宅 and 予防 defaults, picks the starting service, prepares the page-specific dates
    ''' and combos, and loads the preselected additions.
    ''' </summary>
    Private Sub initControls()

        With クライアントForm

            ' A parts form is used only as a source of designed panels and labels. After their
            ' move, the panels and the kept label references stay on クライアントForm.
            Dim f As New fサービス提供_加減算_介護給付パーツ


            With f

                ' For each panel the addition labels are kept in fields and their requirement
                ' texts cleared, so later code can fill in only the text that applies.
                mBase実績事象_17 = set実績_事象パネル(.zBase月指定_17_福祉用具)

                mBase実績事象_17_lbl中山間事業所加算 = .lbl中山間事業所加算_17
                .lbl中山間事業所加算要件_17.Text = ""
                mBase実績事象_17_lbl中山間事業所加算要件 = .lbl中山間事業所加算要件_17

                mBase実績事象_72 = set実績_事象パネル(.zBase月指定_72_認知通所)

                mBase実績事象_72_lblサービス提供体制強化加算 = .lblサービス提供体制強化加算_72
                .lblサービス提供体制強化加算要件_72.Text = ""
                mBase実績事象_72_lblサービス提供体制強化加算要件 = .lblサービス提供体制強化加算要件_72

                .lbl減算指定_72.Text = ""
                mBase実績事象_72_lbl減算指定 = .lbl減算指定_72

                mBase実績事象_16 = set実績_事象パネル(.zBase月指定_16_通所リハ)

                mBase実績事象_16_lblサービス提供体制強化加算 = .lblサービス提供体制強化加算_16
                .lblサービス提供体制強化加算_16.Text = ""
                mBase実績事象_16_lblサービス提供体制強化加算要件 = .lblサービス提供体制強化加算要件_16
                .lblサービス提供体制強化加算要件_16.Text = ""

                mBase実績事象_16_lbl減算指定 = .lbl減算指定_16

                mBase実績事象_15 = set実績_事象パネル(.zBase月指定_15_通所介護)

                mBase実績事象_15_lblサービス提供体制強化加算 = .lblサービス提供体制強化加算_15
                .lblサービス提供体制強化加算_15.Text = ""
                mBase実績事象_15_lblサービス提供体制強化加算要件 = .lblサービス提供体制強化加算要件_15

                .lbl減算指定_15.Text = ""
                mBase実績事象_15_lbl減算指定 = .lbl減算指定_15

                mBase実績事象_14 = set実績_事象パネル(.zBase月指定_14_訪問リハ)

                mBase実績事象_14_lblサービス提供体制強化加算 = .lblサービス提供体制強化加算_14
                mBase実績事象_14_lblサービス提供体制強化加算要件 = .lblサービス提供体制強化加算要件_14
                .lblサービス提供体制強化加算要件_14.Text = ""

                mBase実績事象_13 = set実績_事象パネル(.zBase月指定_13_訪問看護)

                mBase実績事象_13_lblサービス提供体制強化加算 = .lblサービス提供体制強化加算_13
                .lblサービス提供体制強化加算要件_13.Text = ""
                mBase実績事象_13_lblサービス提供体制強化加算要件 = .lblサービス提供体制強化加算要件_13


                mBase実績事象_13_lbl中山間事業所加算 = .lbl中山間事業所加算_13
                .lbl中山間事業所加算要件_13.Text = ""
                mBase実績事象_13_lbl中山間事業所加算要件 = .lbl中山間事業所加算要件_13

                mBase実績事象_12 = set実績_事象パネル(.zBase月指定_12_訪問入浴)

                mBase実績事象_12_lblサービス提供体制強化加算 = .lblサービス提供体制強化加算_12
                .lblサービス提供体制強化加算要件_12.Text = ""
                mBase実績事象_12_lblサービス提供体制強化加算要件 = .lblサービス提供体制強化加算要件_12

                mBase実績事象_12_lbl中山間事業所加算 = .lbl中山間事業所加算_12
                .lbl中山間事業所加算要件_12.Text = ""
                mBase実績事象_12_lbl中山間事業所加算要件 = .lbl中山間事業所加算要件_12

                mBase実績事象_11 = set実績_事象パネル(.zBase月指定_11_訪問介護)

                mBase実績事象_11_lbl特定事業所加算 = .lbl特定事業所加算
                .lbl特定事業所加算要件.Text = ""
                mBase実績事象_11_lbl特定事業所加算要件 = .lbl特定事業所加算要件
                mBase実績事象_11_lbl中山間事業所加算 = .lbl中山間事業所加算_11
                .lbl中山間事業所加算要件_11.Text = ""
                mBase実績事象_11_lbl中山間事業所加算要件 = .lbl中山間事業所加算要件_11


                mBase実績事象_73 = set実績_事象パネル(.zBase月指定_73_小規模多機能)

                mBase実績事象_73_lblサービス提供体制強化加算 = .lblサービス提供体制強化加算_73
                .lblサービス提供体制強化加算要件_73.Text = ""
                mBase実績事象_73_lblサービス提供体制強化加算要件 = .lblサービス提供体制強化加算要件_73

                .lbl減算指定_73.Text = ""
                mBase実績事象_73_lbl減算指定 = .lbl減算指定_73
            End With
            f = Nothing

            '加算指定ボタンの作成
            .My一覧SelectList_日常業務_付帯1._CreateButton(m一行当りのボタン数, mCmb加減算List(0).Left + mCmb加減算List(0).Parent.Left, .My一覧SelectList_日常業務_付帯1.Top - 1, mCmb加減算List(0).Width + 2)

            ' A service button is enabled only when the authorized own-office key for its service
            ' code is non-empty.
            For i As Integer = 0 To m居宅_サービスList.Length - 1

                'サービス種別ボタン
                mサービス種類ボタンList(i).Enabled = Not ("" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(m居宅_サービスList(i)))

            Next

            'データ取得前の初期状態1
            .btn日付別設定_全利用者._MyIs選択状態 = False
            ' 居宅 is the default until the user's insurance says 予防.
            Option居宅予防 = 1

            With .MyBtn居宅
                ._MyIs選択状態 = True
                .Refresh()
            End With

            'データ取得前の初期状態2

            Dim n選択ボタン_事務所 As Integer = -1

            ' Looks for the service stored in Selected加減算設定_サービス種類 among the services that have an
            ' office. -2 marks an exact match, and otherwise the index of the first service with
            ' an office is kept.
            For n As Integer = 0 To m居宅_サービスList.Length - 1
                If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(m居宅_サービスList(n)) Then

                    With mサービス種類ボタンList(n)

                        If m居宅_サービスList(n) = Fc.ToInt(mFirstCare_共通情報.Selected加減算設定_サービス種類, False) Then
                            ._MyIs選択状態 = True
                            .Refresh()
                            n選択ボタン_事務所 = -2
                            Exit For
                        End If

                    End With
                    '存在した事業所
                    If -1 = n選択ボタン_事務所 Then n選択ボタン_事務所 = n
                End If
            Next

            ' Fallback: if the stored type is 15 but only the buttons at indexes 2 and 4 have
            ' offices, index 2 is selected and its code becomes the stored type. With no office at
            ' all the value stays -1 and no button is selected.
            If 0 <= n選択ボタン_事務所 Then
                mサービス種類ボタンList(n選択ボタン_事務所)._MyIs選択状態 = True
                .Refresh()
                mFirstCare_共通情報.Selected加減算設定_サービス種類 = CStr(m居宅_サービスList(n選択ボタン_事務所))
            End If

            ' The other-date picker starts hidden at the top-right corner of the display panel,
            ' and its label sits just to its left.
            With .dateその他日付
                .Visible = False
                .Top = クライアントForm.zBase表示パネル.Top - 4
                .Left = クライアントForm.zBase表示パネル.Left + クライアントForm.zBase表示パネル.Width - .Width
                .BringToFront()
            End With
            With .lblその他日付

                .Visible = False
                .Top = クライアントForm.dateその他日付.Top + 4
                .Left = クライアントForm.dateその他日付.Left - .Width
                .BringToFront()


            End With

            If mPageNo = 0 Then '"全員指定_日付別"

                ' Page 0 reuses the stored base date. Without one it uses today and stores it, so
                ' later screens see the same date.
                If Not mAdo.isNullDate(mFirstCare_共通情報.Selected付帯サービス_基準年月日) Then
                    .date対象年月日._My日付 = mFirstCare_共通情報.Selected付帯サービス_基準年月日
                Else

                    mFirstCare_共通情報.Selected付帯サービス_基準年月日 = Fc.d日付関係.当日
                    .date対象年月日._My日付 = mFirstCare_共通情報.Selected付帯サービス_基準年月日
                End If

                set日付情報()


                'MyButtonのEnabled = False　の仕様）　共通動作：ボタンの色を指定の色に四点指定する
                '　　Disabled追加仕様：フォーカスアウト時、ボタンの色をグレーにする　Disabledプロパティーが有効になっているボタンもしくはDisabledプロパテー無効になっても、Disabledプロパティーが有効であれば色をもとに戻す？機能付き、という事かな？
                With .btn日付別設定_全利用者
                    ' The button for the current page is disabled, and the custom disabled colours
                    ' keep it readable as the active page.
                    .Enabled = False
                    'デフォルト'._My無効_左上枠色 だが見やすいようra　　Color.DimGray

                    ._My無効_左上枠色 = Color.FromArgb(128, 128, 128)

                    'デフォルト._My無効_右下枠色 だが見やすい様に         Color.LightGray
                    ._My無効_右下枠色 = Color.FromArgb(230, 230, 230)

                    'デフォルト._My無効_表面色だがMyCtrlにて仮設定＝     Color.Gainsboro
                    ._My無効_表面色 = Color.FromArgb(192, 192, 192)

                    'デフォルト._My無効_文字色　                          Color.DarkGray
                    ._My無効_文字色 = Color.White
                End With

            ElseIf mPageNo = 1 Then '"利用者別_基準年月"
                ' Page 1 treats the currently selected user as the previous user, so the first
                ' Clicking saves under that user.
                mクリック直前_FK_利用者 = mFirstCare_共通情報.Selected利用者Key

                Dim 西暦年月_INT As Integer = 0
                ' Page 1 takes its base month from the user list option and overwrites the stored
                ' base date with it.
                mFirstCare_共通情報.Selected付帯サービス_基準年月日 = m利用者リスト.RiyosyaListOptionNengetu

                If Not mAdo.isNullDate(mFirstCare_共通情報.Selected付帯サービス_基準年月日) Then
                    西暦年月_INT = fc.d日付関係.西暦YM_Int(CType(mFirstCare_共通情報.Selected付帯サービス_基準年月日, Date))

                    ' Months before 200904 are raised to 200904. For example, 200801 builds the
                    ' combo around 200904.
                    If 西暦年月_INT < 200904 Then
                        西暦年月_INT = 200904
                    End If

                End If
                ' When no base date is set, 0 is passed as the month.
                c統計情報.MakeCombo基準年月(.cmb基準年月, 西暦年月_INT)

                'MyButtonのEnabled = False　の仕様）　共通動作：ボタンの色を指定の色に四点指定する
                '　　Disabled追加仕様：フォーカスアウト時、ボタンの色をグレーにする　Disabledプロパティーが有効になっているボタンもしくはDisabledプロパテー無効になっても、Disabledプロパティーが有効であれば色をもとに戻す？機能付き、という事かな？
                With .btn利用者別設定_基準年月
                    .Enabled = False
                    'デフォルト'._My無効_左上枠色 だが見やすい様に        Color.DimGray
                    ._My無効_左上枠色 = Color.FromArgb(128, 128, 128)

                    'デフォルト._My無効_右下枠色 だが見やすい様に         Color.LightGray
                    ._My無効_右下枠色 = Color.FromArgb(230, 230, 230)

                    'デフォルト._My無効_表面色だがMyCtrlにて仮設定＝     Color.Gainsboro
                    ._My無効_表面色 = Color.FromArgb(192, 192, 192)

                    'デフォルト._My無効_文字色　                          Color.DarkGray
                    ._My無効_文字色 = Color.White
                End With
                ' Chooses 予防 ahead of the first load when the selected user's insurance for the
                ' first day of the base month says 予防.
                If "" <> mFirstCare_共通情報.Selected利用者Key Then

                    Dim infRiyosya As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
                    Dim wHokensyo As cCashHokensyo
                    wHokensyo = infRiyosya.GetHokensyoInf(fc.d日付関係.西暦YM_Int2Date月初(西暦年月_INT), False, "")

                    If wHokensyo.IsYobo Then
                        Option居宅予防 = 2
                        クライアントForm.MyBtn居宅._MyIs選択状態 = False
                        クライアントForm.MyBtn予防._MyIs選択状態 = True
                    End If
                End If

            ElseIf mPageNo = 2 Then '"月別表示_日付毎"

                ' Pages 2 and 3 build the month combo from the stored base date, or from 0 when no
                ' date is stored.
                Dim Selected月 As Integer = 0

                If Not mAdo.isNullDate(mFirstCare_共通情報.Selected付帯サービス_基準年月日) Then
                    Selected月 = fc.d日付関係.西暦YM_Int(CType(mFirstCare_共通情報.Selected付帯サービス_基準年月日, Date))
                End If

                c統計情報.MakeCombo基準年月(.cmb基準年月, Selected月)

                'MyButtonのEnabled = False　の仕様）　共通動作：ボタンの色を指定の色に四点指定する
                '　　Disabled追加仕様：フォーカスアウト時、ボタンの色をグレーにする　Disabledプロパティーが有効になっているボタンもしくはDisabledプロパテー無効になっても、Disabledプロパティーが有効であれば色をもとに戻す？機能付き、という事かな？
                With .btn月別表示_日付毎
                    .Enabled = False
                    'デフォルト'._My無効_左上枠色 だが見やすい様に        Color.DimGray
                    ._My無効_左上枠色 = Color.FromArgb(128, 128, 128)

                    'デフォルト._My無効_右下枠色 だが見やすい様に         Color.LightGray
                    ._My無効_右下枠色 = Color.FromArgb(230, 230, 230)

                    'デフォルト._My無効_表面色だがMyCtrlにて仮設定＝     Color.Gainsboro
                    ._My無効_表面色 = Color.FromArgb(192, 192, 192)

                    'デフォルト._My無効_文字色　                          Color.DarkGray
                    ._My無効_文字色 = Color.White
                End With


                .lbl利用者名_月日.Text = "月日"

                'カウントラベルを追加
                mLbl月別表示用_回数合計 = New Label
                ' An extra label is added next to the shown-count label for the monthly total. Its
                ' title reads 人数 here and 利用回数 on page 3.
                .lbl画面別_対象XX件数.Parent.Controls.Add(mLbl月別表示用_回数合計)

                With mLbl月別表示用_回数合計
                    .Left = クライアントForm.lbl表示件数.Left + クライアントForm.lbl表示件数.Width + 10
                    .Top = クライアントForm.lbl表示件数.Top
                    .Visible = True
                    .Text = "　　人数 "
                End With

            ElseIf mPageNo = 3 Then '"月別表示_利用者"

                Dim Selected月 As Integer = 0

                If Not mAdo.isNullDate(mFirstCare_共通情報.Selected付帯サービス_基準年月日) Then
                    Selected月 = fc.d日付関係.西暦YM_Int(CType(mFirstCare_共通情報.Selected付帯サービス_基準年月日, Date))
                End If

                c統計情報.MakeCombo基準年月(.cmb基準年月, Selected月)

                ' The year and month labels are cut by position from the 和暦YM text of the stored
                ' base date.
                .lbl年月_年.Text = Mid(fc.d日付関係.和暦YM(CType(mFirstCare_共通情報.Selected付帯サービス_基準年月日, Date), False), 3, 2)
                .lbl年月_月.Text = Mid(fc.d日付関係.和暦YM(CType(mFirstCare_共通情報.Selected付帯サービス_基準年月日, Date), False), 6, 2)

                'MyButtonのEnabled = False　の仕様）　共通動作：ボタンの色を指定の色に四点指定する
                '　　Disabled追加仕様：フォーカスアウト時、ボタンの色をグレーにする　Disabledプロパティーが有効になっているボタンもしくはDisabledプロパテー無効になっても、Disabledプロパティーが有効であれば色をもとに戻す？機能付き、という事かな？
                With .btn月別表示_利用者毎
                    .Enabled = False
                    'デフォルト'._My無効_左上枠色 だが見やすい様に        Color.DimGray
                    ._My無効_左上枠色 = Color.FromArgb(128, 128, 128)

                    'デフォルト._My無効_右下枠色 だが見やすい様に         Color.LightGray
                    ._My無効_右下枠色 = Color.FromArgb(230, 230, 230)

                    'デフォルト._My無効_表面色だがMyCtrlにて仮設定＝     Color.Gainsboro
                    ._My無効_表面色 = Color.FromArgb(192, 192, 192)

                    'デフォルト._My無効_文字色　                          Color.DarkGray
                    ._My無効_文字色 = Color.White
                End With
                .lbl利用者名_月日.Text = "月日"

                mLbl月別表示用_回数合計 = New Label
                .lbl画面別_対象XX件数.Parent.Controls.Add(mLbl月別表示用_回数合計)

                With mLbl月別表示用_回数合計
                    .Left = クライアントForm.lbl表示件数.Left + クライアントForm.lbl表示件数.Width + 10
                    .Top = クライアントForm.lbl表示件数.Top
                    .Visible = True
                    .Text = "利用回数 "
                End With
            End If


            ' One preselected addition is held per button in a row, and the list length follows
            ' m一行当りのボタン数.
            ReDim m選択済み_加減算List(m一行当りのボタン数 - 1)

            For i As Integer = 0 To m選択済み_加減算List.Length - 1

                If 1 = mPageNo Then '"利用者別_基準年月"

                    m選択済み_加減算List(i) = getヒストリ(i)

                Else

                    ' Pages other than 1 read the preselected additions from the settings, and the
                    ' item number is one-based (i + 1).
                    m選択済み_加減算List(i) = PropIni.Get付帯サービス_コンボ項目(0, i + 1)

                End If
            Next

            ' The combos are filled only after the preselected list is ready, since they are built
            ' from it.
            setCombo加減算()


            ' Keeps the save and print buttons in fields for use outside this setup.
            mBtn保存 = .btn保存
            mBtn印刷 = .btn印刷


        End With
    End Sub

    ''' <summary>
    ''' Relabels every bulk button from the radio button that was clicked: 一括設定 for radio一括設定, and
    ''' 一括解除 for any other sender.
    ''' </summary>
    Private Sub クライアントForm_radio一括関連Click(sender As Object, e As EventArgs)

        With クライアントForm
            For Each btn As Button In m一括設定ボタンList
                If sender.Equals(.radio一括設定) Then
                    btn.Text = "一括設定"
                Else
                    btn.Text = "一括解除"
                End If
            Next
        End With

    End Sub

#End Region

End Class
