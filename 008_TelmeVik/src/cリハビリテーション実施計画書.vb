' Builds and drives a form-backed record screen for the table in DB_TBL_NAME, on top of the shared
' plan-screen base class. The constructor creates the form and lays out three tab pages. On each
' page a ScrollableFixedHeaderPanel wraps a TransPanel made of chained LinePanel rows. It then
' wires the staff combos, context menus and the data object, all from one control list. At run
' time, each TransPanel SizeChanged event feeds back into its scroll panel's maximum, and a staff
' combo selection writes a job title into a paired history combo. The selection list holds this
' user's records ordered by 作成番号 descending, keyed by 登録seq番号, which mFindKey later matches.
Imports TelmeVik.mBrivariaModule

Public Class cリハビリテーション実施計画書
    Inherits Abstract画面_基本_計画書関連

    ''' <summary>
    ''' One constant names the table for the context menus, the data object, MakeList and the
    ''' user-list update, so all four stay on the same table.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_サービス計画_提供_リハビリ実施計画書"

    Private WithEvents クライアントForm As fリハビリテーション実施計画書
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    ''' <summary>
    ''' Created last in New from the same item list as the context menus; PropData hands it to the
    ''' base class as a cデータ_基本.
    ''' </summary>
    Private mData As cデータ_リハビリテーション実施計画書

    Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb計画作成日
        End Get
    End Property

    Public Sub New()
        ' The {0} placeholder is filled with a 登録seq番号, the same value InvokeMakeListData stores
        ' as each list entry's value, so a selected entry can be found again by this filter.
        mFindKey = "[登録seq番号] = '{0}'"
        ' The start index comes from the module-level mリハビリ計画SelIndex, which
        ' クライアントForm_DataListSelected writes back, so the last selection carries over to the next
        ' instance.
        mSelIndex = mリハビリ計画SelIndex

        クライアントForm = New fリハビリテーション実施計画書()

        ' The scroll panels must exist before the TransPanels are built, because the SizeChanged
        ' handlers added there call ScrollabelPanel1 to 3 directly.
        createScrollPanels()
        createTransPanels1()
        createTransPanels2()
        createTransPanels3()
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' A single list from CreateControlList feeds both SetContextMenu and the data object, so a
        ' control missing from it gets neither a menu nor data binding.
        Dim itemList As List(Of cItemData) = CreateControlList()
        makeCombo担当チーム職員名リスト()

        ' The menu for the whole list is set first, and TransTextbox70's inner TextBox is assigned
        ' its own menu afterwards; if the general call also touched that box, this later
        ' assignment is the one that remains.
        mBrivariaModule.SetContextMenu(DB_TBL_NAME, itemList, "")
        クライアントForm.TransTextbox70.TextBox1.ContextMenuStrip = _
            New cMyContextMenu(DB_TBL_NAME, "本人の希望", "ご本人の希望")

        mData = New cデータ_リハビリテーション実施計画書(itemList, DB_TBL_NAME)

    End Sub

    Dim ScrollabelPanel1 As ScrollableFixedHeaderPanel
    Dim ScrollabelPanel2 As ScrollableFixedHeaderPanel
    Dim ScrollabelPanel3 As ScrollableFixedHeaderPanel
    ''' <summary>
    ''' minimumHgt is passed to every LinePanel on all three tabs, and LinePanelWidth to every
    ''' TransPanel.
    ''' </summary>
    Dim minimumHgt As Integer = 70
    Private LinePanelWidth As Integer = 597
    ''' <summary>
    ''' Tab AutoScroll is switched off so only the ScrollableFixedHeaderPanel scrolls. Each title
    ''' panel is placed flush left of its header frame, e.g. a frame at Left 50 with a title 45 wide
    ''' gives Left 5. Title panel 3 is not placed here; its height is set by
    ''' TransPaenlSizeChangedToPnlColumTitleChangeHight.
    ''' </summary>
    Private Sub createScrollPanels()
        With クライアントForm
            .TabPage日常生活社会活動1.AutoScroll = False
            ScrollabelPanel1 = New ScrollableFixedHeaderPanel _
                (New Point(50, 0), New Size(768, 345), .TabPage日常生活社会活動1, .PnlColumBody1, .リハビリ実施計画書アプローチPanel1, .PnlDetailBody1)
            .TabPage日常生活社会活動2.AutoScroll = False
            ScrollabelPanel2 = New ScrollableFixedHeaderPanel _
                (New Point(50, 0), New Size(768, 345), .TabPage日常生活社会活動2, .PnlColumBody2, .リハビリ実施計画書アプローチPanel2, .PnlDetailBody2)
            .TabPage起居動作摂食嚥下.AutoScroll = False
            ScrollabelPanel3 = New ScrollableFixedHeaderPanel _
                (New Point(5, 0), New Size(768, 345), .TabPage起居動作摂食嚥下, .PnlColumBody3, .リハビリ実施計画書アプローチPanel3, .PnlDetailBody3)

            .PnlColumTitle1.Top = ScrollabelPanel1.PanelColumHeaderFrame.Top
            .PnlColumTitle1.Left = ScrollabelPanel1.PanelColumHeaderFrame.Left - .PnlColumTitle1.Width
            .PnlColumTitle2.Top = ScrollabelPanel2.PanelColumHeaderFrame.Top
            .PnlColumTitle2.Left = ScrollabelPanel2.PanelColumHeaderFrame.Left - .PnlColumTitle2.Width
        End With

    End Sub

    Private TransPaenl1 As TransPanel
    ''' <summary>
    ''' Each LinePanel constructor takes the LinePanel of the following row as its second argument.
    ''' The rows are therefore built last to first, and the last row (1_5) gets Nothing.
    ''' </summary>
    Private Sub createTransPanels1()
        With クライアントForm

            Dim LP145 As LinePanel = New LinePanel _
                (.PnlLines1_5, Nothing, _
                 New TransTextbox() {.TrnsTxt1_5a, .TrnsTxt1_5b}, _
                 .Pnlcolum1_5_その他, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines1_5))

            Dim LP144 As LinePanel = New LinePanel _
                (.PnlLines1_4, LP145, _
                 New TransTextbox() {.TrnsTxt1_4a, .TrnsTxt1_4b}, _
                 .Pnlcolum1_4_屋外移動, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines1_4))
            Dim LP133 As LinePanel = New LinePanel _
                (.PnlLines1_3, LP144, _
                 New TransTextbox() {.TrnsTxt1_3a, .TrnsTxt1_3b}, _
                 .Pnlcolum1_3_屋内移動, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines1_3))
            Dim LP122 As LinePanel = New LinePanel _
                (.PnlLines1_2, LP133, _
                 New TransTextbox() {.TrnsTxt1_2a, .TrnsTxt1_2b}, _
                 .Pnlcolum1_2_階段昇降, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines1_2))
            Dim LP111 As LinePanel = New LinePanel _
                (.PnlLines1_1, LP122, _
                 New TransTextbox() {.TrnsTxt1_1a, .TrnsTxt1_1b}, _
                 .Pnlcolum1_1_トイレ, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines1_1))
            ' Pins the first row's ParentPanel at the top of its container.
            LP111.ParentPanel.Top = 0

            ' The detail-body line is built separately, with Nothing as its follower, three
            ' sentence textboxes, and explicit frame panels in place of GetChildPanels.
            Dim LP_1 As LinePanel = New LinePanel _
                (.PnlDetailBody1, Nothing, _
                 New TransTextbox() {.TrnsTxt1_sent1, .TrnsTxt1_sent2, .TrnsTxt1_sent3}, _
                 .PnlColumBody1, _
                 minimumHgt, _
                 New System.Windows.Forms.Panel() {.PnlSentFrame1_1, .PnlSentFrame1_2, .PnlSentFrame1_3})

            ' The row array is in first-to-last order, the reverse of construction order.
            TransPaenl1 = New TransPanel(LP_1, New LinePanel() {LP111, LP122, LP133, LP144, LP145}, LinePanelWidth)
            ' Any TransPanel resize recomputes the scroll maximum of the matching scroll panel.
            AddHandler TransPaenl1.SizeChanged, AddressOf TransPaenlSizeChangedToScrollMaximuChange1
        End With
    End Sub

    Private TransPaenl2 As TransPanel
    ''' <summary>
    ''' Same bottom-up chaining as createTransPanels1, over twelve rows (2_12 back to 2_1). The
    ''' local names do not follow the row numbers, so use the PnlLines2_n arguments to tell rows
    ''' apart.
    ''' </summary>
    Private Sub createTransPanels2()
        With クライアントForm

            Dim LP2121 As LinePanel = New LinePanel _
                (.PnlLines2_12, Nothing, _
                 New TransTextbox() {.TrnsTxt2_12a, .TrnsTxt2_12b}, _
                 .Pnlcolum2_12_その他3, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines2_12))
            Dim LP1122 As LinePanel = New LinePanel _
                (.PnlLines2_11, LP2121, _
                 New TransTextbox() {.TrnsTxt2_11a, .TrnsTxt2_11b}, _
                 .Pnlcolum2_11_その他2, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines2_11))
            Dim LP111 As LinePanel = New LinePanel _
                (.PnlLines2_10, LP1122, _
                 New TransTextbox() {.TrnsTxt2_10a, .TrnsTxt2_10b}, _
                 .Pnlcolum2_10_その他1, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines2_10))
            Dim LP12 As LinePanel = New LinePanel _
                (.PnlLines2_9, LP111, _
                 New TransTextbox() {.TrnsTxt2_9a, .TrnsTxt2_9b}, _
                 .Pnlcolum2_9_外出, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines2_9))
            Dim LP11 As LinePanel = New LinePanel _
                (.PnlLines2_8, LP12, _
                 New TransTextbox() {.TrnsTxt2_8a, .TrnsTxt2_8b}, _
                 .Pnlcolum2_8_家事, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines2_8))
            Dim LP10 As LinePanel = New LinePanel _
                (.PnlLines2_7, LP11, _
                 New TransTextbox() {.TrnsTxt2_7a, .TrnsTxt2_7b}, _
                 .Pnlcolum2_7_コミュ, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines2_7))
            Dim LP9 As LinePanel = New LinePanel _
                (.PnlLines2_6, LP10, _
                 New TransTextbox() {.TrnsTxt2_6a, .TrnsTxt2_6b}, _
                 .Pnlcolum2_6_入浴, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines2_6))

            Dim LP8 As LinePanel = New LinePanel _
                (.PnlLines2_5, LP9, _
                 New TransTextbox() {.TrnsTxt2_5a, .TrnsTxt2_5b}, _
                 .Pnlcolum2_5_更衣, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines2_5))
            Dim LP7 As LinePanel = New LinePanel _
                (.PnlLines2_4, LP8, _
                 New TransTextbox() {.TrnsTxt2_4a, .TrnsTxt2_4b}, _
                 .Pnlcolum2_4_整容, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines2_4))
            Dim LP6 As LinePanel = New LinePanel _
                (.PnlLines2_3, LP7, _
                 New TransTextbox() {.TrnsTxt2_3a, .TrnsTxt2_3b}, _
                 .Pnlcolum2_3_排泄夜, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines2_3))
            Dim LP5 As LinePanel = New LinePanel _
                (.PnlLines2_2, LP6, _
                 New TransTextbox() {.TrnsTxt2_2a, .TrnsTxt2_2b}, _
                 .Pnlcolum2_2_排泄昼, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines2_2))

            Dim LP4 As LinePanel = New LinePanel _
                (.PnlLines2_1, LP5, _
                 New TransTextbox() {.TrnsTxt2_1a, .TrnsTxt2_1b}, _
                 .Pnlcolum2_1_食事, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines2_1))

            LP4.ParentPanel.Top = 0

            Dim LP_2 As LinePanel = New LinePanel _
                (.PnlDetailBody2, Nothing, _
                 New TransTextbox() {.TrnsTxt2_sent1, .TrnsTxt2_sent2, .TrnsTxt2_sent3}, _
                 .PnlColumBody2, _
                 minimumHgt, _
                 New System.Windows.Forms.Panel() {.PnlSentFrame2_1, .PnlSentFrame2_2, .PnlSentFrame2_3})

            ' Rows are listed from 2_1 to 2_12, matching the chain built above in reverse.
            TransPaenl2 = New TransPanel(LP_2, New LinePanel() _
                 {LP4, LP5, LP6, LP7, LP8, LP9, LP10, LP11, LP12, LP111, LP1122, LP2121}, LinePanelWidth)
            AddHandler TransPaenl2.SizeChanged, AddressOf TransPaenlSizeChangedToScrollMaximuChange2
        End With
    End Sub

    Private TransPaenl3 As TransPanel
    ''' <summary>
    ''' Same pattern for eight rows (3_8 back to 3_1).
    ''' </summary>
    Private Sub createTransPanels3()
        With クライアントForm

            Dim LP382 As LinePanel = New LinePanel _
                (.PnlLines3_8, Nothing, _
                 New TransTextbox() {.TrnsTxt3_8a, .TrnsTxt3_8b}, _
                 .Pnlcolum3_8_摂食嚥下その他, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines3_8))
            Dim LP371 As LinePanel = New LinePanel _
                (.PnlLines3_7, LP382, _
                 New TransTextbox() {.TrnsTxt3_7a, .TrnsTxt3_7b}, _
                 .Pnlcolum3_7_摂食嚥下, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines3_7))
            Dim LP36 As LinePanel = New LinePanel _
                (.PnlLines3_6, LP371, _
                 New TransTextbox() {.TrnsTxt3_6a, .TrnsTxt3_6b}, _
                 .Pnlcolum3_6_その他, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines3_6))
            Dim LP35 As LinePanel = New LinePanel _
                (.PnlLines3_5, LP36, _
                 New TransTextbox() {.TrnsTxt3_5a, .TrnsTxt3_5b}, _
                 .Pnlcolum3_5_立位, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines3_5))
            Dim LP34 As LinePanel = New LinePanel _
                (.PnlLines3_4, LP35, _
                 New TransTextbox() {.TrnsTxt3_4a, .TrnsTxt3_4b}, _
                 .Pnlcolum3_4_立ち上がり, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines3_4))
            Dim LP33 As LinePanel = New LinePanel _
                (.PnlLines3_3, LP34, _
                 New TransTextbox() {.TrnsTxt3_3a, .TrnsTxt3_3b}, _
                 .Pnlcolum3_3_座位, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines3_3))
            Dim LP32 As LinePanel = New LinePanel _
                (.PnlLines3_2, LP33, _
                 New TransTextbox() {.TrnsTxt3_2a, .TrnsTxt3_2b}, _
                 .Pnlcolum3_2_起きあがり, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines3_2))
            Dim LP31 As LinePanel = New LinePanel _
                (.PnlLines3_1, LP32, _
                 New TransTextbox() {.TrnsTxt3_1a, .TrnsTxt3_1b}, _
                 .Pnlcolum3_1_寝返り, _
                 minimumHgt, _
                 GetChildPanels(.PnlLines3_1))
            LP31.ParentPanel.Top = 0

            Dim LP_3 As LinePanel = New LinePanel _
                (.PnlDetailBody3, Nothing, _
                 New TransTextbox() {.TrnsTxt3_sent1, .TrnsTxt3_sent2, .TrnsTxt3_sent3}, _
                 .PnlColumBody3, _
                 minimumHgt, _
                 New System.Windows.Forms.Panel() {.PnlSentFrame3_1, .PnlSentFrame3_2, .PnlSentFrame3_3})

            TransPaenl3 = New TransPanel(LP_3, New LinePanel() _
                {LP31, LP32, LP33, LP34, LP35, LP36, LP371, LP382}, LinePanelWidth)

            AddHandler TransPaenl3.SizeChanged, AddressOf TransPaenlSizeChangedToScrollMaximuChange3
            ' Only this tab also resizes its title panel, through a second handler on the same
            ' event.
            AddHandler TransPaenl3.SizeChanged, AddressOf TransPaenlSizeChangedToPnlColumTitleChangeHight
        End With
    End Sub


    ''' <summary>
    ''' Collects the direct Panel children of Target in Target.Controls order and sets each one's
    ''' Top to 0. Other control types are skipped. With two Panel children, the first pass keeps the
    ''' bounds 0 to 0 and fills slot 0, and the second grows them to 0 to 1 and fills slot 1, giving
    ''' two elements. With no Panel child, the array sized before the loop comes back as one element
    ''' holding Nothing.
    ''' </summary>
    Private Function GetChildPanels(ByVal Target As System.Windows.Forms.Panel) As System.Windows.Forms.Panel()
        Dim RtnPnls() As System.Windows.Forms.Panel

        Dim CtrlCount As Integer = 0
        ReDim Preserve RtnPnls(0 To CtrlCount)

        Dim c As System.Windows.Forms.Control

        For Each c In Target.Controls
            If TypeOf c Is System.Windows.Forms.Panel Then
                ReDim Preserve RtnPnls(0 To CtrlCount)
                RtnPnls(CtrlCount) = c
                RtnPnls(CtrlCount).Top = 0
                CtrlCount += 1
            End If
        Next

        Return RtnPnls
    End Function

    ''' <summary>
    ''' These three handlers tie each TransPanel's resize to its own scroll panel, by number.
    ''' </summary>
    Private Sub TransPaenlSizeChangedToScrollMaximuChange1(ByVal sender As Object, ByVal e As System.EventArgs)
        ScrollabelPanel1.ChangeScrollMaximum()
    End Sub
    Private Sub TransPaenlSizeChangedToScrollMaximuChange2(ByVal sender As Object, ByVal e As System.EventArgs)
        ScrollabelPanel2.ChangeScrollMaximum()
    End Sub
    Private Sub TransPaenlSizeChangedToScrollMaximuChange3(ByVal sender As Object, ByVal e As System.EventArgs)
        ScrollabelPanel3.ChangeScrollMaximum()
    End Sub

    ''' <summary>
    ''' PnlColumTitle3 gets the summed height of the column panels 3_1 to 3_6 only; rows 3_7 and 3_8
    ''' are not counted. With six rows at minimumHgt 70 the title becomes 420.
    ''' </summary>
    Private Sub TransPaenlSizeChangedToPnlColumTitleChangeHight(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm

            Dim TargetColumList() As System.Windows.Forms.Panel = _
                New System.Windows.Forms.Panel() _
                {.Pnlcolum3_1_寝返り, .Pnlcolum3_2_起きあがり, .Pnlcolum3_3_座位, .Pnlcolum3_4_立ち上がり, .Pnlcolum3_5_立位, .Pnlcolum3_6_その他}
            Dim TotalHgt As Integer = 0

            Dim TargetLine As System.Windows.Forms.Panel

            For Each TargetLine In TargetColumList
                TotalHgt += TargetLine.Height
            Next

            .PnlColumTitle3.Height = TotalHgt

        End With


    End Sub

    ''' <summary>
    ''' Each search combo gets its own new Finder instance: one doctor combo, four PTOTST combos and
    ''' four 看護介護 combos. The four editable combos are then initialised separately.
    ''' </summary>
    Private Sub makeCombo担当チーム職員名リスト()

        With クライアントForm

            .MyCombo職員情報_担当医._InitCombo検索(New Finder職員情報_担当医())
            .MyCombo職員情報_PTOTST_1._InitCombo検索(New Finder職員情報_PTOTST())
            .MyCombo職員情報_PTOTST_2._InitCombo検索(New Finder職員情報_PTOTST())
            .MyCombo職員情報_PTOTST_3._InitCombo検索(New Finder職員情報_PTOTST())
            .MyCombo職員情報_PTOTST_4._InitCombo検索(New Finder職員情報_PTOTST())

            .MyCombo職員情報_看護介護1._InitCombo検索(New Finder職員情報_看護介護())
            .MyCombo職員情報_看護介護2._InitCombo検索(New Finder職員情報_看護介護())
            .MyCombo職員情報_看護介護3._InitCombo検索(New Finder職員情報_看護介護())
            .MyCombo職員情報_看護介護4._InitCombo検索(New Finder職員情報_看護介護())


            .Combo職員情報編集可1.Init()
            .Combo職員情報編集可2.Init()
            .Combo職員情報編集可3.Init()
            .Combo職員情報編集可4.Init()

        End With

    End Sub

    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    ''' <summary>
    ''' Calls the base first and then adds a SelectedIndexChanged handler to each of the eight
    ''' PTOTST and 看護介護 search combos; the 担当医 combo gets none. Each handler pairs its combo with
    ''' the MyHistoryCombo of the same number.
    ''' </summary>
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        With クライアントForm

            AddHandler _
                .MyCombo職員情報_PTOTST_1.SelectedIndexChanged, _
                AddressOf MyCombo職員情報_PTOTST_1_SelectedIndexChanged_EventHandler
            AddHandler _
                .MyCombo職員情報_PTOTST_2.SelectedIndexChanged, _
                AddressOf MyCombo職員情報_PTOTST_2_SelectedIndexChanged_EventHandler
            AddHandler _
                .MyCombo職員情報_PTOTST_3.SelectedIndexChanged, _
                AddressOf MyCombo職員情報_PTOTST_3_SelectedIndexChanged_EventHandler
            AddHandler _
                .MyCombo職員情報_PTOTST_4.SelectedIndexChanged, _
                AddressOf MyCombo職員情報_PTOTST_4_SelectedIndexChanged_EventHandler

            AddHandler _
                .MyCombo職員情報_看護介護1.SelectedIndexChanged, _
                AddressOf MyCombo職員情報_看護介護_1_SelectedIndexChanged_EventHandler
            AddHandler _
                .MyCombo職員情報_看護介護2.SelectedIndexChanged, _
                AddressOf MyCombo職員情報_看護介護_2_SelectedIndexChanged_EventHandler
            AddHandler _
                .MyCombo職員情報_看護介護3.SelectedIndexChanged, _
                AddressOf MyCombo職員情報_看護介護_3_SelectedIndexChanged_EventHandler
            AddHandler _
                .MyCombo職員情報_看護介護4.SelectedIndexChanged, _
                AddressOf MyCombo職員情報_看護介護_4_SelectedIndexChanged_EventHandler
        End With
    End Sub
    Private Sub MyCombo職員情報_PTOTST_1_SelectedIndexChanged_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Set職種ToCombobox(sender, クライアントForm.MyHistoryComboPTOTST_1)
    End Sub
    Private Sub MyCombo職員情報_PTOTST_2_SelectedIndexChanged_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Set職種ToCombobox(sender, クライアントForm.MyHistoryComboPTOTST_2)
    End Sub
    Private Sub MyCombo職員情報_PTOTST_3_SelectedIndexChanged_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Set職種ToCombobox(sender, クライアントForm.MyHistoryComboPTOTST_3)
    End Sub
    Private Sub MyCombo職員情報_PTOTST_4_SelectedIndexChanged_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Set職種ToCombobox(sender, クライアントForm.MyHistoryComboPTOTST_4)
    End Sub

    Private Sub MyCombo職員情報_看護介護_1_SelectedIndexChanged_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Set職種ToCombobox(sender, クライアントForm.MyHistoryCombo看護介護_1)
    End Sub
    Private Sub MyCombo職員情報_看護介護_2_SelectedIndexChanged_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Set職種ToCombobox(sender, クライアントForm.MyHistoryCombo看護介護_2)
    End Sub
    Private Sub MyCombo職員情報_看護介護_3_SelectedIndexChanged_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Set職種ToCombobox(sender, クライアントForm.MyHistoryCombo看護介護_3)
    End Sub
    Private Sub MyCombo職員情報_看護介護_4_SelectedIndexChanged_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Set職種ToCombobox(sender, クライアントForm.MyHistoryCombo看護介護_4)
    End Sub


    ''' <summary>
    ''' Looks up the selected staff member through mCashManager and checks the role flags in a fixed
    ''' order: 理学療法士, 作業療法士, 言語聴覚士, 看護職員, 介護職員. The first true flag wins, so staff flagged as both
    ''' 作業療法士 and 看護職員 yields "作業療法士". If no flag is set, an empty string is written, which blanks
    ''' the target combo.
    ''' </summary>
    Private Sub Set職種ToCombobox(ByVal sourceCombo As MyCombo職員情報_検索, ByVal targetCombo As MyHistoryCombo)
        With sourceCombo

            Dim 職種 As String
            Dim DT As cデータ_ログイン = mCashManager.Get職員情報(._Selected職員Key)
            職種 = ""
            If DT.担当業務_理学療法士 Then
                職種 = "理学療法士"
            ElseIf DT.担当業務_作業療法士 Then
                職種 = "作業療法士"
            ElseIf DT.担当業務_言語聴覚士 Then
                職種 = "言語聴覚士"
            ElseIf DT.担当業務_看護職員 Then
                職種 = "看護職員"
            ElseIf DT.担当業務_介護職員 Then
                職種 = "介護職員"
            End If
            targetCombo._Myデータ取得または設定 = 職種

        End With

    End Sub


    Public Overrides Function InvokeClearData() As Boolean
        Return MyBase.InvokeClearData()
    End Function


    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)
    End Sub


    ''' <summary>
    ''' Only NewDate and the currently selected user key are written to mData here.
    ''' </summary>
    Public Overrides Sub Invoke新規作成時DataSet( _
        ByVal NewDate As Date, _
        ByVal NewK1Data As cデータ_計画書_計画書1, _
        ByVal NewService As String, _
        ByVal Newひな型 As cデータ_日常業務_日誌_基本)

        mData.作成年月日 = NewDate
        mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
    End Sub
    ''' <summary>
    ''' Runs the base copy first, then marks mData as a copy and resets its date to NewDate. The
    ''' date is shown in MyDate1 and IsUpdate is cleared, so a copied record takes the new date
    ''' rather than the source record's.
    ''' </summary>
    Public Overrides Sub 新規作成のデータ複写後の処理()
        MyBase.新規作成のデータ複写後の処理()
        mData.Is複写 = True
        mData.作成年月日 = NewDate
        クライアントForm.MyDate1._My日付 = mData.作成年月日
        IsUpdate = False
    End Sub

    ''' <summary>
    ''' Reads the selected user's cached insurance info for a fixed far-future date literal and
    ''' shows its Yokaigodo in cmb要介護度's text.
    ''' </summary>
    Public Overrides Sub 新規作成時の処理()
        Dim hokensyouInf As cCashHokensyo
        Dim DT As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        hokensyouInf = DT.GetHokensyoInf(#12/31/2099#, False, "")

        With クライアントForm
            .cmb要介護度.Text = hokensyouInf.Yokaigodo
        End With


    End Sub


    ''' <summary>
    ''' Runs the base setup, then fills combos whose Tag string contains a keyword. A combo with no
    ''' Tag, or a Nothing combo, is left as the base made it.
    ''' </summary>
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
        MyBase.bcInitCombo(combo)

        If combo Is Nothing OrElse combo.Tag Is Nothing Then
            Exit Sub
        End If

        Dim paramsStr As String = combo.Tag
        Dim myname As String = combo.Name
        Dim strAry() As String = Nothing

        With combo

            ' Each cComboData holds the same string as display and value; the list starts with a
            ' blank entry so the field can be left empty.
            If InStr(paramsStr, "要介護度") > 0 Then 'キーワード検索
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("要支援１", "要支援１"))
                .Items.Add(New cComboData("要支援２", "要支援２"))
                .Items.Add(New cComboData("要介護１", "要介護１"))
                .Items.Add(New cComboData("要介護２", "要介護２"))
                .Items.Add(New cComboData("要介護３", "要介護３"))
                .Items.Add(New cComboData("要介護４", "要介護４"))
                .Items.Add(New cComboData("要介護５", "要介護５"))
            End If

            ' This block also clears the items, so a Tag containing both keywords ends up with
            ' only the blank, ○ and ◎ entries.
            If InStr(paramsStr, "重点項目") > 0 Then 'キーワード検索
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("○", "○"))
                .Items.Add(New cComboData("◎", "◎"))
            End If


        End With
    End Sub

    ''' <summary>
    ''' The filter is always the selected user and the order always 作成番号 descending, newest first.
    ''' The base is then called with all-empty arguments to finish the list.
    ''' </summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", _
                                        Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", _
                                        Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        mViewList = cデータ_基本. _
            MakeList(Of cデータ_リハビリテーション実施計画書)(DB_TBL_NAME, _
                                          String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key), "[作成番号] desc", "")

        MyBase.InvokeMakeList("", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Stores the index the base just selected into the module-level value read back in New.
    ''' </summary>
    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_DataListSelected(sender, e)

        mリハビリ計画SelIndex = mSelIndex
    End Sub


    ''' <summary>
    ''' The display text is 作成番号 padded by "0#", then a full-width space, then the Japanese-era date
    ''' of 作成年月日. For example, 3 shows as "03" and 123 stays "123". The value is 登録seq番号, the key
    ''' mFindKey searches on. d must be a cデータ_リハビリテーション実施計画書, or the assignment throws an
    ''' InvalidCastException.
    ''' </summary>
    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        Dim createDte As String
        Dim Data As cデータ_リハビリテーション実施計画書 = d
        createDte = ""
        createDte = Data.登録seq番号
        Return New cComboData(Format(Data.作成番号, "0#") & "　" & fc.d日付関係.和暦YMD(Data.作成年月日, False), createDte)
    End Function

    Public Overridable Sub Init新規と削除ボタン()
    End Sub

    ''' <summary>
    ''' Passes this table's 作成番号 and 作成年月日 column names, each paired with a target field name, to
    ''' the shared update, then runs the base refresh.
    ''' </summary>
    Public Overrides Sub 利用者リスト更新()
        利用者個人_計画書作成日_update(DB_TBL_NAME _
                                                , "作成番号", "リハビリ計画_最新作成番号" _
                                                , "作成年月日", "リハビリ計画_最終更新日" _
                                                , False, "", Nothing)
        MyBase.利用者リスト更新()
    End Sub

    ''' <summary>
    ''' The Clicking result goes through a local Boolean and is copied into the ByRef isCancel.
    ''' </summary>
    Private Sub クライアントForm_計画書PageButtonsCliking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        Dim bc As Boolean
        カテゴリ別共通リスト_Clicking(bc)
        isCancel = bc
    End Sub

    Private m印刷処理クラス As c印刷_サービス計画_リハビリ実施

    ''' <summary>
    ''' The print object captures mData and its current 登録seq番号 when it is created. 印刷処理クラス returns
    ''' whichever instance was created last, and Nothing before the first call.
    ''' </summary>
    Protected Overrides Sub Create印刷処理クラスインスタンス()
        m印刷処理クラス = New c印刷_サービス計画_リハビリ実施(クライアントForm, mFirstCare_共通情報.Selected利用者Key, mData, mData.登録seq番号)
    End Sub
    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property

    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

End Class
