' Builds and drives a column of picture buttons on the main frame form. Index 0 of mサイドボタンリスト
' holds a fixed "選択リスト" button, and indices 1 to 6 hold user-assignable shortcut buttons. The
' buttons are created on first display, and showCaptionSideBar then reads each slot's saved
' assignment through the PropIni getter delegates and applies it with Setサイドボタン. An assignment is
' a tag string matched against the list from makeListサイドボタン定義; the button's Tag then drives the
' permission checks and the page dispatch when it is clicked. Right-clicking a shortcut opens a
' settings dialog, whose choice is applied and written back through the PropIni setter delegates.
Option Strict On
Option Explicit On
Imports System.Windows.Forms
Module Runサイドボタン
	''' <summary>
	''' One context menu shared by all six shortcut buttons, created once in createサイドボタン.
	''' </summary>
	Private m右クリックメニュー As ContextMenuStrip
	''' <summary>
	''' Set each time the menu is opened, so the menu's click handler knows which button to
	''' configure; it stays Nothing until the first right-click.
	''' </summary>
	Private m右クリックされたサイドボタン As MyPictureサイドボタン
	''' <summary>
	''' Creation happens only on the first call, while the list is empty; later calls only reset
	''' visibility, z-order and painting.
	''' </summary>
	Public Sub サイドボタン表示()
        If 0 = mサイドボタンリスト.Count Then
            createサイドボタン()
        End If
        For Each v As MyPictureサイドボタン In mサイドボタンリスト
            ' 選択タブボタン returns element 0, so here the 選択リスト button is hidden and the six shortcut
            ' buttons are shown.
            If v.Equals(選択タブボタン()) = True Then
                v.Visible = False
            Else
                v.Visible = True
            End If
            ' Bringing each button to the front keeps it above the other controls already placed
            ' on the main form.
            v.BringToFront()
            v.Refresh()
        Next
	End Sub
	''' <summary>
	''' Returns the first element of the list, so it would throw if called before any button exists;
	''' サイドボタン表示 creates the buttons before calling it.
	''' </summary>
	Public Function 選択タブボタン() As MyPictureサイドボタン
        Return mサイドボタンリスト(0)
	End Function
	''' <summary>
	''' Left edge in pixels shared by all seven buttons on the main form.
	''' </summary>
	Dim mサイドボタン_Left As Int32 = 994
	''' <summary>
	''' Top of the 選択リスト button, which sits above the shortcut column.
	''' </summary>
	Dim m選択リスト_Top As Int32 = 87
	''' <summary>
	''' Top of the first shortcut button; later shortcuts are stacked below it.
	''' </summary>
	Dim mサイドボタン_Top As Int32 = 180
	''' <summary>
	''' Index 0 is the 選択リスト button and indices 1–6 are the shortcuts; Setサイドボタン, the dialog handler
	''' and the PropIni delegate arrays all depend on this numbering.
	''' </summary>
	Private mサイドボタンリスト As New List(Of MyPictureサイドボタン)
	Private Sub createサイドボタン()
        ' Every button takes the size of the blank normal-state image, so all seven share one
        ' width and height.
        Dim サイドボタン幅 As Int32 = My.Resources.SIDEボタン_なし_通常.Width
		Dim サイドボタン高さ As Int32 = My.Resources.SIDEボタン_なし_通常.Height
        Dim v As New MyPictureサイドボタン
        Run.メインフレームForm.Controls.Add(v)
        With v
            .Left = mサイドボタン_Left
            .Top = m選択リスト_Top
            .Width = サイドボタン幅
            .Height = サイドボタン高さ
            ._Myイメージ_通常 = My.Resources.SIDEボタン_選択リスト_通常
            ._Myイメージ_フォーカス = My.Resources.SIDEボタン_なし_MO
            ._Myイメージ_クリック = My.Resources.SIDEボタン_なし_クリック
            ._Myイメージ_無効 = My.Resources.SIDEボタン_選択リスト_通常
            ._My文字列 = "選択リスト"
            ._Myキャプション_フォント名 = "ＭＳ Ｐゴシック"
            ._Myキャプション_微調整_x座標 = 0
            ._Myキャプション_微調整_y座標 = 1
            .Refresh()
        End With
		' The 選択リスト button gets only a click handler: no clicking check and no context menu.
		AddHandler v._MyClick, AddressOf 選択リスト_MyClick
        mサイドボタンリスト.Add(v)

		' Running Top for the next shortcut button, starting at mサイドボタン_Top.
		Dim Yokoゲームドット数 As Int32
		Yokoゲームドット数 = mサイドボタン_Top
		m右クリックメニュー = New ContextMenuStrip
        m右クリックメニュー.Items.Add("サイドボタンの設定...")
        ' Choosing the menu opens the settings dialog for the button stored in m右クリックされたサイドボタン.
        AddHandler m右クリックメニュー.Click, AddressOf サイドボタン_右クリックによる設定ダイアログ表示
        Dim dd As Int32

        ' Six shortcut buttons, matching the six PropIni getter and setter delegates at indices
        ' 1–6; they start blank and receive their captions from showCaptionSideBar.
        For dd = 1 To 6
            v = New MyPictureサイドボタン
            Run.メインフレームForm.Controls.Add(v)
            With v
                .Left = mサイドボタン_Left
                .Top = Yokoゲームドット数
                .Width = サイドボタン幅
                .Height = サイドボタン高さ
                ._Myイメージ_通常 = My.Resources.SIDEボタン_なし_通常
                ._Myイメージ_フォーカス = My.Resources.SIDEボタン_なし_MO
                ._Myイメージ_クリック = My.Resources.SIDEボタン_なし_クリック
                ._Myイメージ_無効 = My.Resources.SIDEボタン_なし_通常
                ._My文字列 = ""
                ._Myキャプション_フォント名 = "ＭＳ Ｐゴシック"
                ._Myキャプション_微調整_x座標 = 0
                ._Myキャプション_微調整_y座標 = 1
                .Refresh()
            End With
            ' サイドボタン_MyClicking reports a refusal through its ByRef isCancel argument;
            ' サイドボタン_MyClick performs the navigation.
            AddHandler v._MyClicking, AddressOf サイドボタン_MyClicking
            AddHandler v._MyClick, AddressOf サイドボタン_MyClick
            AddHandler v._MyShowContextMenu, AddressOf サイドボタン_右クリックメニュー表示
            mサイドボタンリスト.Add(v)
            ' Each button is placed 2 pixels below the previous one; with a 30-pixel image, for
            ' example, the tops are 180, 212, 244, 276, 308 and 340.
            Yokoゲームドット数 += サイドボタン高さ + 2
        Next
        ' Captions can only be applied once all six buttons are in the list, because Setサイドボタン
        ' ignores indices that are not yet present.
        showCaptionSideBar()
    End Sub
    ''' <summary>
    ''' Copies caption, tag, tooltip and line colour from the definition whose 設定ダイアログTag_文字列 equals
    ''' the given string onto shortcut button ボタン番号.
    ''' </summary>
    Public Sub Setサイドボタン(ByVal ボタン番号 As Int32, ByVal 設定ダイアログTag_文字列 As String)
        ' Accepts only 1 to Count-1, so the 選択リスト button at index 0 is never overwritten, and a
        ' call made before creation (Count 0) does nothing.
        If ボタン番号 < 1 Or mサイドボタンリスト.Count <= ボタン番号 Then Exit Sub

        ' The loop does not stop at a match; a string that matches no definition leaves the button
        ' exactly as it was.
        For i As Int32 = 0 To Arrayサイドボタン_定義.Count - 1
            If 設定ダイアログTag_文字列 = Arrayサイドボタン_定義(i).設定ダイアログTag_文字列 Then
                With mサイドボタンリスト(ボタン番号)
                    ._My文字列 = Arrayサイドボタン_定義(i).キャプション_文字列
                    ._MyTag = Arrayサイドボタン_定義(i).設定ダイアログTag_文字列
                    ._MyToolTip = Arrayサイドボタン_定義(i).ツールチップ_文字列
                    ' Configured buttons use a caption offset of -1 instead of the 1 set at
                    ' creation.
                    ._Myキャプション_微調整_y座標 = -1
                    ' The line colour is derived from the definition's Major tab, so a shortcut's
                    ' colour follows the tab it leads to.
                    ._Myサイドボタン_ライン色 = RunNew_タブボタン_タブシート.Get背景色と枠色(Arrayサイドボタン_定義(i).Major)
                    ._Myサイドボタン_ライン色_透明度 = 200
                    ' The control's Tag is what both click handlers compare; _MyTag is what the
                    ' settings dialog is preset with.
                    .Tag = Arrayサイドボタン_定義(i).設定ダイアログTag_文字列
                    .Refresh()
                End With
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs before a shortcut click is acted on. It finds the definition by the button's Tag,
    ''' checks that the target sheet exists in the current screen mode and is permitted for the
    ''' login user, then passes on to the tab button's own clicking check; any refusal sets isCancel
    ''' to True.
    ''' </summary>
    Private Sub サイドボタン_MyClicking(ByVal sender As Object, ByRef isCancel As Boolean)
		With (CType(sender, MyPictureボタン))
            For i As Int32 = 0 To Arrayサイドボタン_定義.Count - 1
                With Arrayサイドボタン_定義(i)
                    If CStr(CType(sender, MyPictureボタン).Tag) = Arrayサイドボタン_定義(i).設定ダイアログTag_文字列 Then
                        ' The last definition is always the "なし" placeholder, so a blank shortcut
                        ' skips every check.
                        If i <> Arrayサイドボタン_定義.Count - 1 Then
                            Dim タブボタン定義 As cタブボタン_定義
                            タブボタン定義 = RunNew_タブボタン_タブシート.Get_MinorNoからタブボタン定義_要素取得(.Minor)
                            ' When the default Minor has no tab button definition, the Minor for
                            ' the active サービス提供 or 居住 mode is tried instead.
                            If タブボタン定義 Is Nothing Then
                                If fc.Isサービス提供モード Then
                                    タブボタン定義 = RunNew_タブボタン_タブシート.Get_MinorNoからタブボタン定義_要素取得(.提供モード_Minor)
                                ElseIf fc.Is居住モード Then
                                    タブボタン定義 = RunNew_タブボタン_タブシート.Get_MinorNoからタブボタン定義_要素取得(.居住モード_Minor)
                                End If
                            End If
                            ' Still no definition means the sheet cannot be reached in the current
                            ' mode; the message names the active mode, and 居宅介護支援 is shown when
                            ' neither mode flag is set.
                            If タブボタン定義 Is Nothing Then
                                Dim 現在のモード名 As String = "居宅介護支援"
                                If fc.Isサービス提供モード Then
                                    現在のモード名 = "サービス提供"
                                ElseIf fc.Is居住モード Then
                                    現在のモード名 = "居住"
                                End If
                                MsgBox("現在の【" & 現在のモード名 & "モード】では、画面遷移できません。" & vbCr & _
                                "右上の画面モードを切り替えてください。")
                                isCancel = True
                                Exit Sub
                            Else
                                ' Permission is checked against the default Minor, even when the
                                ' tab definition was found through a mode-specific Minor.
                                If RunNew_タブボタン_タブシート.Isタブシート_ログインユーザー_有効権限(.Minor) = False Then
                                    MsgBox("現在のログインユーザーでは、画面表示の権限がありません。")
                                    isCancel = True
                                Exit Sub
                                End If
                            End If
                            ' Reached only after both checks pass; the tab button logic may still
                            ' set isCancel.
                            RunNew_タブボタン_タブシート.Myタブボタン_Clicking(sender, isCancel)
                        End If
                    End If
                End With
            Next
        End With
        
	End Sub
	''' <summary>
	''' Resolves the clicked shortcut's target (major tab, minor sheet, page) and dispatches to it,
	''' stopping at the first definition whose tag matches.
	''' </summary>
	Private Sub サイドボタン_MyClick(ByVal sender As Object, ByVal e As EventArgs)
		With (CType(sender, MyPictureボタン))
            For i As Int32 = 0 To Arrayサイドボタン_定義.Count - 1
                With Arrayサイドボタン_定義(i)
                    If CStr(CType(sender, MyPictureボタン).Tag) = Arrayサイドボタン_定義(i).設定ダイアログTag_文字列 Then
                        ' The placeholder at the last index matches a blank button but dispatches
                        ' nothing.
                        If i <> Arrayサイドボタン_定義.Count - 1 Then
                            Dim メジャーNo As en.タブボタン_番号 = .Major
                            Dim マイナーNo As en.タブシート_番号 = .Minor
                            Dim ページNo As Int32 = .Page
                            ' A mode-specific target is used only when its Major is not TOP画面, so
                            ' TOP画面 acts as "no override" and such entries keep their default
                            ' target in every mode.
                            If fc.Isサービス提供モード _
                            AndAlso .提供モード_Major <> en.タブボタン_番号.TOP画面 Then
                                メジャーNo = .提供モード_Major
                                マイナーNo = .提供モード_Minor
                                ページNo = .提供モード_Page
                            ElseIf fc.Is居住モード _
                                AndAlso .居住モード_Major <> en.タブボタン_番号.TOP画面 Then
                                メジャーNo = .居住モード_Major
                                マイナーNo = .居住モード_Minor
                                ページNo = .居住モード_Page
                            End If
                            'サービス提供モードの施設系サービス用に、ページ制御を行う
                            If fc.Isサービス提供モード Then
                                ' In サービス提供 mode these two sheets open on page 1 when the
                                ' logged-in staff member works in a day service (通所). Otherwise
                                ' the page comes from the definition.
                                If マイナーNo = en.タブシート_番号.実績管理_付帯サービス _
                                OrElse マイナーNo = en.タブシート_番号.実績管理_加算と表示 Then
                                    ' For these two sheets in サービス提供 mode, page 1 is forced when
                                    ' the login staff member's services include a day service;
                                    ' otherwise the page taken from the definition or mode stands.
                                    Dim 登録情報 As cデータ_ログイン
                                    登録情報 = mCashManager.Get職員情報(PropRes.LoginUserId)
                                    If 登録情報.Is通所系サービスを含むログインユーザ(True) = True Then
                                        ページNo = 1
                                    End If
                                End If
                            End If

                            Run.DispatchPage(メジャーNo, マイナーNo, ページNo, False)
                        End If
                        Exit For
                    End If
                End With
            Next
        End With
	End Sub
	''' <summary>
	''' Shows the shared list for the current client's selected tab and category, and does nothing
	''' while no client class is loaded.
	''' </summary>
	Private Sub 選択リスト_MyClick(ByVal sender As Object, ByVal e As EventArgs)
		If Run.クライアントClass Is Nothing Then Exit Sub
		Run.IsRiyosyaVisible = True
		Run.Show共通一覧リスト(Run.クライアントClass.選択タブとカテゴリ別_共通リスト表示, True)
	End Sub
	''' <summary>
	''' x and y are passed together with the clicked button, so the menu opens at the point where
	''' that button was right-clicked.
	''' </summary>
	Private Sub サイドボタン_右クリックメニュー表示(ByVal sender As Object, ByVal x As Int32, ByVal y As Int32)
		m右クリックされたサイドボタン = (CType(sender, MyPictureサイドボタン))
		m右クリックメニュー.Show(CType(sender, Control), x, y)
    End Sub
    ''' <summary>
    ''' Built on first access and then cached for the life of the module, so the licence, mode and
    ''' login flags read by makeListサイドボタン定義 are those in effect at that first access.
    ''' </summary>
    Private ReadOnly Property Arrayサイドボタン_定義() As List(Of cサイドボタン_定義)
        Get
            If _Arrayサイドボタン_定義 Is Nothing Then
                _Arrayサイドボタン_定義 = makeListサイドボタン定義()
            End If
            Return _Arrayサイドボタン_定義
        End Get
    End Property
    Private _Arrayサイドボタン_定義 As List(Of cサイドボタン_定義)

    ''' <summary>
    ''' Builds the ordered list of shortcut targets; which entries appear depends on office type,
    ''' edition flags, 居住 mode and the login user's services. The "なし" placeholder must stay last,
    ''' because both click handlers treat index Count-1 as the empty choice.
    ''' </summary>
    Private Function makeListサイドボタン定義() As List(Of cサイドボタン_定義)

        Dim l As New List(Of cサイドボタン_定義)

        ' User-information entries are added in every configuration.
        l.Add(New cサイドボタン_定義( _
                                "基本情報", "基本情報", "基本情報", "利用者情報の基本情報" _
                                , en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_基本, 0, &HFF _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
        l.Add(New cサイドボタン_定義( _
                                "被保険者証", "被保険者証", "被保険者証", "利用者情報の被保険者証" _
                                , en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_被保, 0, &HFF _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
        l.Add(New cサイドボタン_定義( _
                                "認定調査票", "認定調査票", "認定調査票", "認定調査票" _
                                , en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_認定調査, 0, &HFF _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))

        l.Add(New cサイドボタン_定義( _
                                "注意事項", "注意事項", "注意事項", "注意事項" _
                                , en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_注意事項, 0, &HFF _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
        l.Add(New cサイドボタン_定義( _
                                "一覧表示", "利用者情報：一覧表示", "一覧表示", "利用者情報の一覧表示" _
                                , en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_一覧, 0, &HFF _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))

        Dim is居宅介護支援事業所 As Boolean
        Dim isサービス事業所 As Boolean

        ' True when the own company is registered for either of the two service codes checked;
        ' this enables the assessment and care-plan entries.
        is居宅介護支援事業所 _
                            = mCashManager.Get自社情報.Is自社_サービス提供事業所(43) _
                            OrElse mCashManager.Get自社情報.Is自社_サービス提供事業所(46)
        ' Service-office entries such as ケア記録 appear unless the installation is care-management
        ' only.
        isサービス事業所 _
                            = Not fc.Is居宅介護支援のみ

        If is居宅介護支援事業所 Then

            l.Add(New cサイドボタン_定義( _
                        "簡易版アセスメント【簡易アセス】", "簡易版アセスメント", "簡易アセス", "簡易版アセスメント" _
                        , en.タブボタン_番号.アセスメント, en.タブシート_番号.アセスメント_簡易, 0, &HFF _
                        , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                        , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
            l.Add(New cサイドボタン_定義( _
                         "全社協ガイドライン【社協アセス】", "全社協ガイドライン", "社協アセス", "全社協ガイドライン" _
                         , en.タブボタン_番号.アセスメント, en.タブシート_番号.アセスメント_ガイドライン, 0, &HFF _
                         , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                         , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
            l.Add(New cサイドボタン_定義( _
                        "包括的自立支援プログラム【包括的支援】", "包括的自立支援", "包括的支援", "包括的自立支援プログラム" _
                        , en.タブボタン_番号.アセスメント, en.タブシート_番号.アセスメント_包括的自立支援, 0, &HFF _
                        , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                        , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
            l.Add(New cサイドボタン_定義( _
                                "一覧表示", "アセスメント：一覧表示", "一覧表示", "アセスメントの一覧表示" _
                                , en.タブボタン_番号.アセスメント, en.タブシート_番号.アセスメント_一覧, 0, &HFF _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))

        End If

        ' Housing-edition entries for the 入居状況管理 tab are added only when that edition is
        ' authenticated.
        If fc.Is高齢者住宅版_認証済み Then
            l.Add(New cサイドボタン_定義( _
                                "問合せ", "問合せ", "問合せ", "問合せ" _
                                , en.タブボタン_番号.入居状況管理, en.タブシート_番号.入居状況管理_問合せ管理, 0, &HFF _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))

            l.Add(New cサイドボタン_定義( _
                                "入居期間管理", "空部屋管理", "入居期間管理", "入居期間管理" _
                                , en.タブボタン_番号.入居状況管理, en.タブシート_番号.入居状況管理_空部屋管理, 0, &HFF _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))

            l.Add(New cサイドボタン_定義( _
                                "日別入居状況", "部屋情報表示", "日別入居状況", "日別入居状況" _
                                , en.タブボタン_番号.入居状況管理, en.タブシート_番号.入居状況管理_部屋情報表示, 0, &HFF _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))

        End If


        If is居宅介護支援事業所 Then

            l.Add(New cサイドボタン_定義( _
                                "基本調査票", "基本調査票", "基本調査票", "基本調査票" _
                                , en.タブボタン_番号.居宅サービス計画, en.タブシート_番号.居宅サービス計画書_基本調査, 0, &HFF _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))

            l.Add(New cサイドボタン_定義( _
                                        "居宅サービス計画【居宅計画書】", "計画書（１）", "居宅計画書", "居宅サービス計画" _
                                        , en.タブボタン_番号.居宅サービス計画, en.タブシート_番号.居宅サービス計画書_居宅計画書, 0, &HFF _
                                        , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                        , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))

            l.Add(New cサイドボタン_定義( _
                                        "予防サービス計画【予防計画書】", "基本情報（１）", "予防計画書", "予防サービス計画" _
                                        , en.タブボタン_番号.居宅サービス計画, en.タブシート_番号.居宅サービス計画書_予防計画書, 0, &HFF _
                                        , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                        , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
        End If

        ' 経過記録 and the plan list are always present, including in the record package edition,
        ' where showCaptionSideBar uses 経過記録 as a default.
        l.Add(New cサイドボタン_定義( _
             "経過記録", "経過記録", "経過記録", "経過記録" _
            , en.タブボタン_番号.居宅サービス計画, en.タブシート_番号.居宅サービス計画書_介護経過, 0, &HFF _
            , en.タブボタン_番号.居宅サービス計画, en.タブシート_番号.提供サービス計画書_経過記録, 0 _
            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))

        l.Add(New cサイドボタン_定義( _
             "一覧表示", "サービス計画：一覧表示", "一覧表示", "サービス計画の一覧表示" _
            , en.タブボタン_番号.居宅サービス計画, en.タブシート_番号.居宅サービス計画書_一覧, 0, &HFF _
            , en.タブボタン_番号.居宅サービス計画, en.タブシート_番号.提供サービス計画書_一覧, 0 _
            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
        ' Schedule entries are left out in the record package edition; pages 0 to 3 select
        ' different views of the same monthly schedule sheet.
        If m認証.Is記録パッケージ版 = False Then
            l.Add(New cサイドボタン_定義( _
                "月間予定：週間形式設定【週間形式】", "月間予定：週間形式設定", "週間形式", "予定管理の週間形式設定" _
                            , en.タブボタン_番号.予定管理, en.タブシート_番号.予定管理_月間個人予定, 0, &HFF _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
            l.Add(New cサイドボタン_定義( _
                            "月間予定：月間形式設定【月間形式】", "月間予定：月間形式設定", "月間形式", "予定管理の月間形式設定" _
                            , en.タブボタン_番号.予定管理, en.タブシート_番号.予定管理_月間個人予定, 1, &HFF _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
            l.Add(New cサイドボタン_定義( _
                            "月間予定：利用票形式設定【利用票形式】", "月間予定：利用票形式設定", "利用票形式", "予定管理の利用票形式設定" _
                            , en.タブボタン_番号.予定管理, en.タブシート_番号.予定管理_月間個人予定, 2, &HFF _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
            l.Add(New cサイドボタン_定義( _
                            "月間予定：カレンダー表示【カレンダ表示】", "月間予定：カレンダー表示", "カレンダ表示", "予定管理のカレンダー表示" _
                            , en.タブボタン_番号.予定管理, en.タブシート_番号.予定管理_月間個人予定, 3, &HFF _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
            l.Add(New cサイドボタン_定義( _
                            "一覧表示", "月間スケジュール：一覧表示", "一覧表示", "予定管理の一覧表示" _
                            , en.タブボタン_番号.予定管理, en.タブシート_番号.予定管理_一覧, 0, &HFF _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
        End If
        l.Add(New cサイドボタン_定義( _
                     "デイスケジュール", "デイスケジュール", "デイスケジュール", "デイスケジュール" _
                     , en.タブボタン_番号.日常業務, en.タブシート_番号.日常業務_デイスケジュール, 0, &HFF _
                     , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                     , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))

        If isサービス事業所 Then
            l.Add(New cサイドボタン_定義( _
                                     "ケア記録", "ケア記録", "ケア記録", "ケア記録" _
                                     , en.タブボタン_番号.日常業務, en.タブシート_番号.日常業務_ケア記録, 0, &HFF _
                                     , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                     , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))

        End If

        ' The day-service entry depends on the login user's record, using the same check as the
        ' page override in サービス提供 mode.
        Dim 職員データ As cデータ_ログイン
        職員データ = mCashManager.Get職員情報(PropRes.LoginUserId)

        If 職員データ.Is通所系サービスを含むログインユーザ(True) = True Then
            l.Add(New cサイドボタン_定義( _
                                                        "通所日付別", "通所日付別", "通所日付別", "通所日付別設定画面" _
                                                        , en.タブボタン_番号.日常業務, en.タブシート_番号.日常業務_提供_通所介護日付別設定, 0, &HFF _
                                                        , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                                        , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
        End If

        l.Add(New cサイドボタン_定義( _
                            "報告・連絡管理【報告連絡】", "報告・連絡管理", "報告連絡", "報告・連絡管理" _
                            , en.タブボタン_番号.日常業務, en.タブシート_番号.日常業務_報告や連絡管理, 0, &HFF _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))

        l.Add(New cサイドボタン_定義( _
                            "業務日誌", "業務日誌", "業務日誌", "業務日誌" _
                            , en.タブボタン_番号.日常業務, en.タブシート_番号.日常業務_業務日誌, 0, &HFF _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))

        If Not fc.Is居宅介護支援のみ Then

            l.Add(New cサイドボタン_定義( _
                                "担当職員管理", "担当職員", "担当職員管理", "担当職員管理" _
                                , en.タブボタン_番号.日常業務, en.タブシート_番号.日常業務_提供_担当者設定, 0, &HFF _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))

        End If

        l.Add(New cサイドボタン_定義( _
                            "FAX連絡票", "FAX連絡票", "FAX連絡票", "FAX連絡票" _
                            , en.タブボタン_番号.日常業務, en.タブシート_番号.日常業務_連絡票, 0, &HFF _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
        If fc.Is高齢者住宅版_認証済み Then
            l.Add(New cサイドボタン_定義( _
                                "外出外泊管理", "外出外泊管理", "外出外泊管理", "外出外泊管理" _
                                , en.タブボタン_番号.日常業務, en.タブシート_番号.フロント業務_外出外泊管理, 0, &HFF _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
        End If

        ' Results entries are also absent in the record package edition, which is why
        ' showCaptionSideBar swaps in defaults that exist there.
        If m認証.Is記録パッケージ版 = False Then
            l.Add(New cサイドボタン_定義( _
                                "月間実績：月間形式設定【月間形式】", "月間実績：月間形式設定", "月間形式", "実績管理の月間形式設定" _
                                , en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_月間個人実績, 1, &HFF _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
            l.Add(New cサイドボタン_定義( _
                                "月間実績：提供票形式設定【提供票形式】", "月間実績：提供票形式設定", "提供票形式", "実績管理の提供票形式設定" _
                                , en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_月間個人実績, 2, &HFF _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
            l.Add(New cサイドボタン_定義( _
                                "月間実績：カレンダー表示【カレンダ表示】", "月間実績：カレンダー表示", "カレンダ表示", "実績管理のカレンダー表示" _
                                , en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_月間個人実績, 3, &HFF _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
            l.Add(New cサイドボタン_定義( _
                                "一覧表示", "月間実績：一覧表示", "一覧表示", "実績管理の一覧表示" _
                                , en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_一覧, 0, &HFF _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))

            l.Add(New cサイドボタン_定義( _
                                "推移グラフ：利用者別推移【利用者グラフ】", "推移グラフ：利用者別推移", "利用者グラフ", "利用者別推移グラフ" _
                                , en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_推移グラフ, 0, &HFF _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
            l.Add(New cサイドボタン_定義( _
                                "推移グラフ：事業者別推移【事業者グラフ】", "推移グラフ：事業者別推移", "事業者グラフ", "事業者別推移グラフ" _
                                , en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_推移グラフ, 1, &HFF _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
            l.Add(New cサイドボタン_定義( _
                                "加減算設定", "月間実績：加減算設定", "加減算設定", "加減算設定" _
                                , en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_加算と表示, 0, &HFF _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
            If Not fc.Is居宅介護支援のみ Then

                l.Add(New cサイドボタン_定義( _
                                    "付帯サービス", "付帯サービス", "付帯サービス", "付帯サービス" _
                                    , en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_付帯サービス, 0, &HFF _
                                    , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                    , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
            End If

            ' Only one of the two 居住利用 entries is added: in 居住 mode it belongs to the 利用管理 tab
            ' with a fixed caption, and otherwise to the 実績管理 tab with the caption from
            ' xConst.Get居住サービス_名称.
            If fc.Is居住モード Then
                l.Add(New cサイドボタン_定義( _
                                    "居住サービス", "居住利用", "居住サービス", "利用管理の居住利用" _
                                    , en.タブボタン_番号.利用管理, en.タブシート_番号.利用管理_居住利用, 0, &HFF _
                                    , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                    , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
            Else
                l.Add(New cサイドボタン_定義( _
                                    xConst.Get居住サービス_名称(), "居住利用", xConst.Get居住サービス_名称(), "利用管理の居住利用" _
                                    , en.タブボタン_番号.実績管理, en.タブシート_番号.利用管理_居住利用, 0, &HFF _
                                    , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                                    , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
            End If
        End If
        l.Add(New cサイドボタン_定義( _
                            "職員情報【職員】", "職員情報", "職員", "登録情報の職員情報" _
                            , en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_職員, 0, &HFF _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
        l.Add(New cサイドボタン_定義( _
                            "保険者情報【保険者】", "保険者情報", "保険者", "登録情報の保険者情報" _
                            , en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_保険者, 0, &HFF _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
        l.Add(New cサイドボタン_定義( _
                            "事業所情報【事業所】", "事業所情報", "事業所", "登録情報の事業所情報" _
                            , en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_サービス事業所, 0, &HFF _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
        l.Add(New cサイドボタン_定義( _
                            "保険外サービス情報【保険外】", "保険外サービス情報", "保険外", "登録情報の保険外サービス" _
                            , en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_保険外サービス, 0, &HFF _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))

        ' Placeholder chosen in the dialog to clear a slot; the click handlers recognise it by its
        ' position at the end of the list.
        l.Add(New cサイドボタン_定義( _
                            "なし(右クリックから設定可能)", "なし(右クリックから設定可能)", "", "なし(右クリックから設定可能)" _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0, &HFF _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0 _
                            , en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP, 0))
        Return l
    End Function

    ''' <summary>
    ''' Finds the index of the right-clicked shortcut, shows the settings dialog preset with its
    ''' current tag, and on OK applies the new choice to that slot and saves it.
    ''' </summary>
    Private Sub サイドボタン_右クリックによる設定ダイアログ表示(ByVal sender As Object, ByVal e As EventArgs)
		For i As Int32 = 1 To mサイドボタンリスト.Count - 1
			Dim 対象サイドボタン As MyPictureサイドボタン
			対象サイドボタン = mサイドボタンリスト(i)
            If 対象サイドボタン.Equals(m右クリックされたサイドボタン) Then
                Dim res As DialogResult = System.Windows.Forms.DialogResult.OK
                Dim 定義済み_機能 As String = ""
                ' The dialog gets a freshly built list rather than the cached one, so its choices
                ' reflect the flags at the moment it opens.
                Dim dlg As New dlgサイドボタンの設定(makeListサイドボタン定義)
                dlg.定義済み_機能 = 対象サイドボタン._MyTag
                ' Run.メインフレームForm is passed as the owner, so the dialog is modal over the main
                ' form.
                res = dlg.ShowDialog(Run.メインフレームForm)
                定義済み_機能 = dlg.定義済み_機能
                If res = System.Windows.Forms.DialogResult.OK Then
                    Setサイドボタン(i, 定義済み_機能)

                    ' Index i selects the matching PropIni setter, so the choice persists and is
                    ' read back by showCaptionSideBar the next time the buttons are created.
                    mSetSideBarSubList(i).Invoke(定義済み_機能)
                End If
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Applies the saved or default assignment to each shortcut slot; it is called once, at the end
    ''' of createサイドボタン.
    ''' </summary>
    Private Sub showCaptionSideBar()
        Dim v As String
        For i As Int32 = 1 To mサイドボタンリスト.Count - 1
            ' Element 0 of the getter array is Nothing and is never invoked, because the loop
            ' starts at 1.
            v = mGetSideBarSubList(i).Invoke()
            If v = "" Then
                ' The record package edition lacks the schedule and results entries, so its
                ' defaults replace those two slots with 経過記録 and the placeholder; the replaced
                ' list remains in use for all later slots.
                If m認証.Is記録パッケージ版 Then
                    mSideBarDefaultTagList = New String() { _
                                                "" _
                                                , "基本情報", "経過記録" _
                                                , "なし(右クリックから設定可能)", "事業所情報" _
                                                , "なし(右クリックから設定可能)" _
                                                , "なし(右クリックから設定可能)"}
                End If
                v = mSideBarDefaultTagList(i)
            End If
            ' Only the text before the first comma is used as the tag; for example "基本情報,1" has
            ' its comma at position 5, and Mid(v, 1, 4) returns "基本情報".
            If 0 < InStr(v, ",") Then
                v = Mid(v, 1, InStr(v, ",") - 1)
            End If
            Setサイドボタン(i, v)
        Next
    End Sub
    ''' <summary>
    ''' One default tag per slot, with element 0 as padding so that the index equals the button
    ''' number; each non-empty entry must equal a definition's tag, or its button stays blank.
    ''' </summary>
    Private mSideBarDefaultTagList() As String = New String() { _
                            "" _
                            , "基本情報", "月間予定：月間形式設定" _
                            , "月間実績：月間形式設定", "事業所情報" _
                            , "なし(右クリックから設定可能)" _
                            , "なし(右クリックから設定可能)"}


    ''' <summary>
    ''' Delegate types matching PropIni's per-slot getter and setter, so a slot number can select
    ''' its persistence routine.
    ''' </summary>
    Public Delegate Function getSideBarSub() As String
    Public Delegate Sub setSideBarSub(ByVal s As String)
    ''' <summary>
    ''' Element 0 is Nothing so that index i is slot i; the array has seven elements, one for each
    ''' button index including the unused 0.
    ''' </summary>
    Private mGetSideBarSubList() As getSideBarSub = New getSideBarSub() _
                            {Nothing _
                            , AddressOf PropIni.GetSideBar1 _
                            , AddressOf PropIni.GetSideBar2 _
                            , AddressOf PropIni.GetSideBar3 _
                            , AddressOf PropIni.GetSideBar4 _
                            , AddressOf PropIni.GetSideBar5 _
                            , AddressOf PropIni.GetSideBar6}
    ''' <summary>
    ''' Same layout as the getter array; the dialog handler invokes element i after the user
    ''' confirms a choice for slot i.
    ''' </summary>
    Private mSetSideBarSubList() As setSideBarSub = New setSideBarSub() _
                            {Nothing _
                            , AddressOf PropIni.SetSideBar1 _
                            , AddressOf PropIni.SetSideBar2 _
                            , AddressOf PropIni.SetSideBar3 _
                            , AddressOf PropIni.SetSideBar4 _
                            , AddressOf PropIni.SetSideBar5 _
                            , AddressOf PropIni.SetSideBar6}
End Module
