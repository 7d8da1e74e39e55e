''' <summary>
''' Shows one month of service records as a list, in one of three layouts picked from Run.PageNo:
''' one row per user, rows per user and provider, or rows per provider and user. The constructor
''' builds the layout's form through the lazy クライアントForm property, hooks its buttons and list
''' events, and calls Make初期データリスト, which reads the month's record, plan and medical billing tables
''' into m一覧表示_データリスト and hands them to the base class. Renew表示用リストBy条件一致 rebuilds the per-user sums
''' in m一覧_補助情報リスト; Is条件_一致, SetData1行分 and the total labels all read those sums. Print buttons
''' store a job name in m印刷タイプ and open a user-selection dialog whose close callback runs
''' PrintReport, while the list printouts page 表示データリスト into m印刷処理.PrintDataListOfList for preview.
''' When m認証.Is医療訪問看護 holds, a toggle narrows the figures to care-only or medical-only data through
''' m集計タイプ_介護と医療.
''' </summary>
Public Class c実績管理_一覧
    Inherits c一覧表示_基本クラス

    ''' <summary>
    ''' Which of the three layouts this instance shows. The constructor sets it once from
    ''' Run.PageNo, and many methods read it to pick the form class, the row layout, the sort key
    ''' and the print routine.
    ''' </summary>
    Public 実績一覧画面ID As en.実績一覧画面
    ''' <summary>
    ''' Cache for the lazily built form. クライアントForm fills it on first access, and クライアントForm_Nothing
    ''' clears it so that the next access builds a fresh form.
    ''' </summary>
    Private mクライアントForm As System.Windows.Forms.Form = Nothing
    ''' <summary>
    ''' The three tab-switch buttons of whichever form was built. The constructor hooks their clicks
    ''' to クライアントForm_btn一覧Click, and 初期状態_コントロール全有効化 passes them to the base call as the controls
    ''' to leave out.
    ''' </summary>
    Private m利用者別一覧 As MyButton = Nothing
    Private m利用者_事業者別一覧 As MyButton = Nothing
    Private m事業者_利用者別一覧 As MyButton = Nothing
    Private mBtn利用提供票確定_印刷 As System.Windows.Forms.Button = Nothing
    ''' <summary>
    ''' Refers to the same list control as m画面_SelectList. The constructor hooks the row-click and
    ''' checkbox-click events through this field.
    ''' </summary>
    Private mLst利用者一覧 As My一覧SelectList = Nothing
    Private mSave内部キー As String = ""
    ''' <summary>
    ''' Running sums over the shown rows. clearTotal resets them and addTotal adds to them inside
    ''' Renew表示用リストBy条件一致. They feed the total labels and the totals row on the last page of the
    ''' by-user printout.
    ''' </summary>
    Private mTotal利用単位数 As Integer
    Private mTotal給付単位数 As Integer
    Private mTotal自費単位数 As Integer
    Private mTotal保険負担額 As Integer
    Private mTotal公費負担額 As Integer
    Private mTotal利用者負担額 As Integer
    ''' <summary>
    ''' Only the by-user form in service-provider mode assigns these labels. Everywhere else they
    ''' stay Nothing, which is why the label update tests mLblTotal利用単位数 before writing.
    ''' </summary>
    Private mLblTotal利用単位数 As System.Windows.Forms.Label
    Private mLblTotal給付単位数 As System.Windows.Forms.Label
    Private mLblTotal自費単位数 As System.Windows.Forms.Label
    Private mLblTotal保険負担額 As System.Windows.Forms.Label
    Private mLblTotal公費負担額 As System.Windows.Forms.Label
    Private mLblTotal利用者負担額 As System.Windows.Forms.Label
    ''' <summary>
    ''' Snapshot of the 無効 checkbox, taken in Make初期データリスト. make一覧_補助情報リスト compares it with the
    ''' checkbox to decide whether the 居宅支援-mode sums can be skipped.
    ''' </summary>
    Private mPre状態_有効無効 As Boolean

    Private RiyosyaList() As cCashRiyosya

    ''' <summary>
    ''' Controls of the built form, handed to the base class through the overridden 画面_ properties.
    ''' Which of them are Nothing depends on the layout and mode chosen in クライアントForm.
    ''' </summary>
    Private m画面_SelectList As My一覧SelectList
    ''' <summary>
    ''' Stays Nothing on the by-user form in service-provider mode, because there the same combo is
    ''' reused as the 支援事業所 filter and is stored in m画面_支援事業者combo instead.
    ''' </summary>
    Private m画面_担当者combo As System.Windows.Forms.ComboBox
    Private m画面_基準年月combo As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Only the provider-by-user form sets this field, pointing it at that form's 担当者 combo. The
    ''' other two layouts leave it Nothing.
    ''' </summary>
    Private m画面_事業所情報combo As System.Windows.Forms.ComboBox
    Private m画面_よみSelect As MySelectYomi
    Private m画面_無効Check As System.Windows.Forms.CheckBox
    Private m画面_居宅ボタン As MyButton
    Private m画面_予防ボタン As MyButton
    Private m画面_lbl表示件数 As System.Windows.Forms.Label
    ''' <summary>
    ''' Filled from the form's 担当者 combo in service-provider mode, on the by-user and
    ''' provider-by-user forms. makeCombo支援事業所 refills whichever combo the layout exposes.
    ''' </summary>
    Private m画面_支援事業者combo As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Chooses the branch that PrintReport takes. Each print click handler stores one of its fixed
    ''' strings here before opening its dialog, so the dialog-closed callback knows what to print.
    ''' </summary>
    Private m印刷タイプ As String = ""
    ''' <summary>
    ''' The month for which Make初期データリスト last rebuilt the helper dictionary and pointed m利用者リスト.
    ''' </summary>
    Private mOld_Option基準年月 As Date = Nothing
    ''' <summary>
    ''' Care/medical filter button. It is created only when m認証.Is医療訪問看護 holds, so code that touches
    ''' it tests for Nothing first.
    ''' </summary>
    Private m介護_医療_絞り込みトグル_ボタン As MyComboButton
    ''' <summary>
    ''' 0 shows care and medical figures together, 1 care only and 2 medical only. The toggle
    ''' handler sets it from the selected item's key, and the row loading and the helper dictionary
    ''' read it.
    ''' </summary>
    Private m集計タイプ_介護と医療 As Integer
    ''' <summary>
    ''' The toggle state applied at the last reload. It is compared with m集計タイプ_介護と医療 to tell
    ''' whether the 居宅支援-mode sums have to be reloaded.
    ''' </summary>
    Private mPre集計タイプ選択状態_介護と医療 As en.介護と医療 = en.介護と医療.未定義

    ''' <summary>
    ''' On first access builds the form for 実績一覧画面ID. It caches that form's controls in the m画面_
    ''' fields, relabels and moves controls for the current mode, and wires the print and export
    ''' buttons. Later accesses return the cached form. Before building, the shared selected month
    ''' is copied into 画面_基準年月 so the new form starts on that month.
    ''' </summary>
    Public Overloads ReadOnly Property クライアントForm() As System.Windows.Forms.Form
        Get
            With Me
                ' The form is Nothing only before the first access or after クライアントForm_Nothing.
                ' The control fields below are assigned only here.
                If (.mクライアントForm Is Nothing) Then

                    画面_基準年月 = fc.d日付関係.西暦YM_Int2Date月初(mFirstCare_共通情報.Selected基準年月)

                    ' Each case creates a different form class. Case Else creates nothing, so the
                    ' property then returns Nothing. Callers that cast or use the form therefore
                    ' rely on 実績一覧画面ID being one of the three values.
                    Select Case .実績一覧画面ID
                        Case en.実績一覧画面.利用者別一覧
                            .mクライアントForm = New f実績管理_利用者別_一覧
                            With DirectCast(.mクライアントForm, f実績管理_利用者別_一覧)
                                .btn印刷.Visible = False    'テスト作成用

                                ' The by-user form always ends with its print button visible and
                                ' wired to クライアントForm_btn印刷Click. On the other two forms a PropIni
                                ' switch decides this.
                                .btn印刷.Visible = True
                                AddHandler .btn印刷.Click, AddressOf クライアントForm_btn印刷Click

                                ' m画面_SelectList and mLst利用者一覧 both refer to My一覧SelectList1. The
                                ' first is exposed to the base class, and the second carries the
                                ' event hooks added in the constructor.
                                m画面_SelectList = .My一覧SelectList1
                                m画面_基準年月combo = .cmb対象年月
                                m画面_事業所情報combo = Nothing
                                m画面_よみSelect = .MySelectYomi1
                                m画面_無効Check = .chk無効
                                m画面_居宅ボタン = .MyBtn居宅
                                m画面_予防ボタン = .MyBtn予防
                                m画面_lbl表示件数 = .lbl表示件数

                                m利用者別一覧 = .btn利用者別一覧
                                m利用者_事業者別一覧 = .btn利用者_事業所別一覧
                                m事業者_利用者別一覧 = .btn事業所_利用者別一覧
                                mLst利用者一覧 = .My一覧SelectList1

                                ' In service-provider mode the 担当者 combo becomes the 支援事業所 filter,
                                ' headings and button captions are renamed, and the six total
                                ' labels are enabled. In 居宅支援 mode the combo keeps its 担当者 role.
                                If fc.Isサービス提供モード Then
                                    m画面_支援事業者combo = .cmb担当者
                                    ' When Is医療訪問看護 holds, the filter group grows to 800 wide and
                                    ' moves down 10 pixels. The service-kind panel is placed at
                                    ' top 68 instead of 105, and the tab buttons are pulled left
                                    ' and narrowed.
                                    If m認証.Is医療訪問看護 Then
                                        .grp絞込み条件.Size = New Size(800, 40)
                                        Dim ua As Integer = 10
                                        .grp絞込み条件.Top += ua
                                        .zBaseサービス種類.Left = 745
                                        .zBaseサービス種類.Top = 68

                                        .btn事業所_利用者別一覧.Left = .btn利用者_事業所別一覧.Left
                                        .btn利用者別一覧.Left -= 40
                                        .btn利用者別一覧.Width -= 10
                                        .btn事業所_利用者別一覧.Left -= 50
                                    Else
                                        .grp絞込み条件.Size = New Size(718, 40)
                                        .zBaseサービス種類.Left = 745
                                        .zBaseサービス種類.Top = 105

                                        .btn利用者別一覧.Left = .btn利用者_事業所別一覧.Left

                                    End If
                                    ' The label and combo go to fixed positions so the renamed
                                    ' 支援事業所 filter lines up with the reading selector and the
                                    ' 居宅/予防 buttons placed after it.
                                    .lbl担当者指定.Text = "支援事業所"
                                    .lbl担当者指定.Left = 165
                                    .cmb担当者.Left = 234
                                    .cmb担当者.DropDownWidth = 200
                                    .MySelectYomi1.Left = 353
                                    .MyBtn居宅.Left = 585
                                    .MyBtn予防.Left = 646

                                    .lbl見出し_担当者.Text = "支援事業所"
                                    .lbl見出し_更新日時.Text = "　　　　　　更新日時　 予定分"
                                    .lbl見出し_加算_減算.Text = ""

                                    .btn利用者_事業所別一覧.SendToBack()

                                    .btn事業所_利用者別一覧._My文字列 = "支援事業所／利用者別一覧"

                                    .btnサービス計画証明書印刷.Text = "サービス提供証明書印刷"
                                    .btn特定事業所集中一覧表印刷.Text = "月間実績一覧表"
                                    .btn利用票確定印刷.Text = "提供票（実績報告）印刷"

                                    ' The FAX group appears when the FAX service is licensed or a
                                    ' PropIni debug switch allows it, and never in trial mode.
                                    If (m認証.IsFax送信サービス OrElse PropIni.isDebug実績報告FAX送信票利用可能) AndAlso Not fc.Is体験版モード Then    '2017.05.XX 試し
                                        .grpNetFax.Visible = True
                                    End If

                                    ' A PropIni debug switch controls the totals-sheet button. In
                                    ' 居宅支援 mode the button is hidden again further down.
                                    .btn実績集計表印刷.Visible = PropIni.IsDebug実績集計票印刷ボタン
                                    .lbl合計.Visible = True

                                    ' Keeps references to the six total labels so that
                                    ' Renew表示用リストBy条件一致 can write the sums into them. No other
                                    ' branch assigns these fields.
                                    mLblTotal利用単位数 = .lblTotal利用単位数
                                    mLblTotal利用単位数.Visible = True
                                    mLblTotal給付単位数 = .lblTotal給付単位数
                                    mLblTotal給付単位数.Visible = True
                                    mLblTotal自費単位数 = .lblTotal自費単位数
                                    mLblTotal自費単位数.Visible = True
                                    mLblTotal保険負担額 = .lblTotal保険負担額
                                    mLblTotal保険負担額.Visible = True
                                    mLblTotal保険負担額.Left -= 0
                                    mLblTotal公費負担額 = .lblTotal公費負担額
                                    mLblTotal公費負担額.Visible = True
                                    mLblTotal利用者負担額 = .lblTotal利用者負担額
                                    mLblTotal利用者負担額.Visible = True

                                    If fc.Is小規模多機能版_認証済み Then
                                        .zBaseサービス種類.SendToBack()
                                    End If

                                Else

                                    ' In 居宅支援 mode the combo is the 担当者 filter and the
                                    ' service-kind panel is sent behind the other controls. When
                                    ' Is医療訪問看護 holds, the 居宅/予防 buttons move 80 pixels left.
                                    .lbl見出し_加算_減算.Text = " 予定分"
                                    m画面_担当者combo = .cmb担当者
                                    .zBaseサービス種類.SendToBack()

                                    If m認証.Is医療訪問看護 Then   '2020.04.xx 完全失敗 + 問い合わせのため
                                        .MyBtn居宅.Left -= 80
                                        .MyBtn予防.Left -= 80
                                    End If

                                End If


                                ' Shared print and export handlers. Each handler decides from the
                                ' current mode which document it produces.
                                AddHandler .btn利用票確定印刷.Click, AddressOf クライアントForm_提供票確定_別表など_印刷Click
                                AddHandler .btn提供票FAX送信._MyClick, AddressOf クライアントForm_提供票FAX送信_Click
                                AddHandler .btnFAX送信履歴._MyClick, AddressOf クライアントForm_FAX送信履歴Click
                                AddHandler .btnサービス計画証明書印刷.Click, AddressOf クライアントForm_サービス計画証明書_印刷Click
                                AddHandler .btn特定事業所集中一覧表印刷.Click, AddressOf クライアントForm_特定集中減算一覧表_印刷Click
                                AddHandler .btn実績データCSV出力.Click, AddressOf クライアントForm_実績データCSV出力_Click

                                ' In 居宅支援 mode the totals-sheet button is hidden. With
                                ' Is小規模多機能版_認証済み, the concentration-list button and the
                                ' certificate button are hidden as well.
                                If fc.Is居宅支援モード Then
                                    .btn実績集計表印刷.Visible = False
                                    If fc.Is小規模多機能版_認証済み Then
                                        .btn特定事業所集中一覧表印刷.Visible = False
                                        .btnサービス計画証明書印刷.Visible = False
                                    End If
                                End If

                                ' The totals-sheet handler is wired even when the button was
                                ' hidden above; a hidden button never raises it.
                                AddHandler .btn実績集計表印刷.Click, AddressOf クライアントForm_実績集計表_印刷Click
                                '2016.00.00 居住対応の不具合
                                If fc.Is居住モード Then
                                    ' In 居住 mode only the by-user list stays reachable. The other
                                    ' two tab buttons are hidden, and so are the five print and
                                    ' export buttons listed here.
                                    m利用者_事業者別一覧.Visible = False
                                    m事業者_利用者別一覧.Visible = False

                                    .btn利用票確定印刷.Visible = False
                                    .btnサービス計画証明書印刷.Visible = False
                                    .btn特定事業所集中一覧表印刷.Visible = False
                                    .btn実績データCSV出力.Visible = False
                                    .btn実績集計表印刷.Visible = False
                                End If

                            End With

                        ' User-by-provider layout. Its print button is shown only when the
                        ' complete-print debug switch is on and the mode is 居宅支援.
                        Case en.実績一覧画面.利用者_事業者別
                            If fc.Isサービス提供モード Then

                            End If
                            .mクライアントForm = New f実績管理_利用者_事業者別_一覧
                            With DirectCast(.mクライアントForm, f実績管理_利用者_事業者別_一覧)
                                .btn印刷.Visible = False    'テスト作成用

                                If PropIni.IsDebug_実績一覧完全印刷対応 AndAlso fc.Is居宅支援モード Then
                                    .btn印刷.Visible = True
                                    AddHandler .btn印刷.Click, AddressOf クライアントForm_btn印刷Click
                                End If

                                m画面_SelectList = .My一覧SelectList1
                                m画面_担当者combo = .cmb担当者
                                m画面_基準年月combo = .cmb対象年月
                                m画面_事業所情報combo = Nothing
                                m画面_よみSelect = .MySelectYomi1
                                m画面_無効Check = .chk無効
                                m画面_居宅ボタン = .MyBtn居宅
                                m画面_予防ボタン = .MyBtn予防
                                m画面_lbl表示件数 = .lbl表示件数

                                m利用者別一覧 = .btn利用者別一覧
                                m利用者_事業者別一覧 = .btn利用者_事業所別一覧
                                m事業者_利用者別一覧 = .btn事業所_利用者別一覧
                                mLst利用者一覧 = .My一覧SelectList1
                                ' Moves the list's checkbox column to X 618 and creates it.
                                ' Clicking one of these checkboxes writes the 実績回収 flag to the
                                ' database in クライアントForm_一覧リストCheckBoxClick.
                                mLst利用者一覧._CheckBox_X = 618   '2017.04.XX 実績一覧の位置を若干ずらす
                                mLst利用者一覧._CreateCheckBox()

                                ' Service-provider mode only renames the three print buttons here.
                                ' In 居宅支援 mode, Is小規模多機能版_認証済み hides two of them, and Is医療訪問看護
                                ' shifts the 居宅/予防 buttons.
                                If fc.Isサービス提供モード Then

                                    .btnサービス計画証明書印刷.Text = "サービス提供証明書印刷"
                                    .btn特定事業所集中一覧表印刷.Text = "月間実績一覧表"
                                    .btn利用票確定印刷.Text = "提供票（実績報告）印刷"


                                Else

                                    If fc.Is小規模多機能版_認証済み Then
                                        .btn特定事業所集中一覧表印刷.Visible = False
                                        .btnサービス計画証明書印刷.Visible = False
                                    End If

                                    If m認証.Is医療訪問看護 Then   '2020.04.xx 完全失敗 + 問い合わせのため
                                        .MyBtn居宅.Left -= 80
                                        .MyBtn予防.Left -= 80
                                    End If

                                End If


                                ' Unlike the other two forms, this one wires no FAX buttons and no
                                ' totals-sheet handler.
                                AddHandler .btn利用票確定印刷.Click, AddressOf クライアントForm_提供票確定_別表など_印刷Click
                                AddHandler .btnサービス計画証明書印刷.Click, AddressOf クライアントForm_サービス計画証明書_印刷Click
                                AddHandler .btn特定事業所集中一覧表印刷.Click, AddressOf クライアントForm_特定集中減算一覧表_印刷Click
                                AddHandler .btn実績データCSV出力.Click, AddressOf クライアントForm_実績データCSV出力_Click

                            End With
                        ' Provider-by-user layout. Its 担当者 combo is exposed as 画面_事業所情報combo,
                        ' which makes it the provider filter rather than a 担当者 filter.
                        Case en.実績一覧画面.事業者_利用者別

                            .mクライアントForm = New f実績管理_事業者_利用者別_一覧

                            With DirectCast(.mクライアントForm, f実績管理_事業者_利用者別_一覧)
                                .btn印刷.Visible = False    'テスト作成用

                                If PropIni.IsDebug_実績一覧完全印刷対応 Then
                                    .btn印刷.Visible = True
                                    AddHandler .btn印刷.Click, AddressOf クライアントForm_btn印刷Click
                                End If


                                m画面_SelectList = .My一覧SelectList1
                                ' This layout exposes no 担当者 combo.
                                m画面_担当者combo = Nothing
                                m画面_基準年月combo = .cmb対象年月
                                m画面_事業所情報combo = .cmb担当者  'index固定 
                                m画面_よみSelect = .MySelectYomi1
                                m画面_無効Check = .chk無効
                                m画面_居宅ボタン = .MyBtn居宅
                                m画面_予防ボタン = .MyBtn予防
                                m画面_lbl表示件数 = .lbl表示件数
                                m利用者別一覧 = .btn利用者別一覧
                                m利用者_事業者別一覧 = .btn利用者_事業所別一覧
                                m事業者_利用者別一覧 = .btn事業所_利用者別一覧
                                mLst利用者一覧 = .My一覧SelectList1
                                ' On this form the checkbox column sits at X 607.
                                mLst利用者一覧._CheckBox_X = 607   '2017.04.XX 実績一覧の位置を若干ずらす
                                mLst利用者一覧._CreateCheckBox()

                                ' Service-provider mode applies the same Is医療訪問看護 layout shifts,
                                ' relabelling, FAX group and debug totals button as the by-user
                                ' form, and adds a narrower combo and the 超過分 caption. 居宅支援 mode
                                ' hides buttons under Is小規模多機能版_認証済み and sends the service-kind
                                ' panel to the back.
                                If fc.Isサービス提供モード Then
                                    m画面_支援事業者combo = .cmb担当者
                                    .cmb担当者.Width -= 30
                                    If m認証.Is医療訪問看護 Then
                                        .grp絞込み条件.Size = New Size(718, 40)
                                        Dim ua As Integer = 0
                                        ua = 10
                                        .grp絞込み条件.Top += ua
                                        .zBaseサービス種類.Left = 745
                                        .zBaseサービス種類.Top = 68

                                        .btn事業所_利用者別一覧.Left = .btn利用者_事業所別一覧.Left
                                        .btn利用者別一覧.Left -= 40
                                        .btn利用者別一覧.Width -= 10
                                        .btn事業所_利用者別一覧.Left -= 50
                                    Else
                                        .grp絞込み条件.Size = New Size(718, 40)
                                        .zBaseサービス種類.Left = 745
                                        .zBaseサービス種類.Top = 105

                                        .btn利用者別一覧.Left = .btn利用者_事業所別一覧.Left
                                    End If


                                    .lbl担当者指定.Left = 165
                                    .cmb担当者.Left = 234
                                    .MySelectYomi1.Left = 353
                                    .MyBtn居宅.Left = 585
                                    .MyBtn予防.Left = 646

                                    .lbl自費単位_優先.Text = "　超過分"

                                    .btn利用者_事業所別一覧.SendToBack()

                                    .btn事業所_利用者別一覧._My文字列 = "支援事業所／利用者別一覧"

                                    .btnサービス計画証明書印刷.Text = "サービス提供証明書印刷"
                                    .btn特定事業所集中一覧表印刷.Text = "月間実績一覧表"
                                    .btn利用票確定印刷.Text = "提供票（実績報告）印刷"

                                    If (m認証.IsFax送信サービス OrElse PropIni.isDebug実績報告FAX送信票利用可能) AndAlso Not fc.Is体験版モード Then    '2017.05.XX 試し
                                        .grpNetFax.Visible = True
                                    End If

                                    .btn実績集計表印刷.Visible = PropIni.IsDebug実績集計票印刷ボタン
                                Else
                                    If fc.Is小規模多機能版_認証済み Then
                                        .btn特定事業所集中一覧表印刷.Visible = False
                                        .btnサービス計画証明書印刷.Visible = False
                                    End If
                                    .zBaseサービス種類.SendToBack()
                                    If m認証.Is医療訪問看護 Then   '2020.04.xx 完全失敗 + 問い合わせのため
                                        .MyBtn居宅.Left -= 80
                                        .MyBtn予防.Left -= 80
                                    End If


                                End If

                                AddHandler .btn利用票確定印刷.Click, AddressOf クライアントForm_提供票確定_別表など_印刷Click
                                AddHandler .btn提供票FAX送信._MyClick, AddressOf クライアントForm_提供票FAX送信_Click
                                AddHandler .btnFAX送信履歴._MyClick, AddressOf クライアントForm_FAX送信履歴Click
                                AddHandler .btnサービス計画証明書印刷.Click, AddressOf クライアントForm_サービス計画証明書_印刷Click
                                AddHandler .btn特定事業所集中一覧表印刷.Click, AddressOf クライアントForm_特定集中減算一覧表_印刷Click
                                AddHandler .btn実績データCSV出力.Click, AddressOf クライアントForm_実績データCSV出力_Click
                                ' The totals-sheet button is hidden in 居宅支援 mode, but its handler
                                ' is wired in every mode.
                                If fc.Is居宅支援モード Then .btn実績集計表印刷.Visible = False
                                AddHandler .btn実績集計表印刷.Click, AddressOf クライアントForm_実績集計表_印刷Click
                            End With
                        ' Any other screen ID leaves mクライアントForm as Nothing.
                        Case Else
                    End Select

                End If
                ' Returns the cached form. It is Nothing only when the screen ID matched none of
                ' the cases.
                Return .mクライアントForm
            End With
        End Get
    End Property

    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Ignores the exclusion list passed in and always passes the three tab-switch buttons instead,
    ''' so the base call leaves exactly those buttons out.
    ''' </summary>
    Public Overrides Sub 初期状態_コントロール全有効化(ByVal isEnable As Boolean, Optional ByVal i無視するコントロールリスト() As System.Windows.Forms.Control = Nothing)
        MyBase.初期状態_コントロール全有効化(isEnable, New System.Windows.Forms.Control() {Me.m利用者別一覧, Me.m利用者_事業者別一覧, Me.m事業者_利用者別一覧})
    End Sub

    ''' <summary>
    ''' Drops only the cached form. The m画面_ control fields keep their old values until クライアントForm
    ''' builds a new form.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        mクライアントForm = Nothing
    End Sub

    ''' <summary>
    ''' The first call builds the form through the property.
    ''' </summary>
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    ''' <summary>
    ''' Read-only pass-throughs of the controls cached by クライアントForm. Each returns Nothing until the
    ''' form is built, or when the layout has no such control.
    ''' </summary>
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

    ''' <summary>
    ''' Fetches the service-kind button from the live form instead of caching it. Only the by-user
    ''' and provider-by-user forms in service-provider mode provide one; every other combination
    ''' returns Nothing. The casts assume mクライアントForm has already been built.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_Myサービス種類Button() As Myサービス種類ボタン
        Get
            If fc.Isサービス提供モード Then
                If 実績一覧画面ID = en.実績一覧画面.利用者別一覧 Then
                    Return DirectCast(mクライアントForm, f実績管理_利用者別_一覧).Myサービス種類ボタン1
                End If
                If 実績一覧画面ID = en.実績一覧画面.事業者_利用者別 Then
                    Return DirectCast(mクライアントForm, f実績管理_事業者_利用者別_一覧).Myサービス種類ボタン1
                End If
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Returns the cached combo only for the by-user form in service-provider mode, although the
    ''' provider-by-user form also fills the field.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_支援事業者combo() As System.Windows.Forms.ComboBox
        Get
            If fc.Isサービス提供モード AndAlso 実績一覧画面ID = en.実績一覧画面.利用者別一覧 Then
                Return m画面_支援事業者combo
            Else
                Return Nothing
            End If
        End Get
    End Property


    ''' <summary>
    ''' Picks the layout from Run.PageNo and registers the form with Run. It then adds the
    ''' care/medical toggle when licensed, hooks the list and tab events and loads the month's rows,
    ''' with a wait cursor shown the whole time.
    ''' </summary>
    Public Sub New()
        ' Service-provider mode has no user-by-provider tab, so page 1 is redirected to the
        ' by-user layout.
        If fc.Isサービス提供モード AndAlso Run.PageNo = 1 Then Run.PageNo = 0  '暫定（事業者・利用者タブは無し）


        ' Page numbers map to layouts as follows: 0 is by-user, 1 is user-by-provider and 2 is
        ' provider-by-user. These are the numbers クライアントForm_btn一覧Click dispatches. Any other
        ' value leaves the field unassigned.
        If Run.PageNo = 0 Then
            実績一覧画面ID = en.実績一覧画面.利用者別一覧
        ElseIf Run.PageNo = 1 Then
            実績一覧画面ID = en.実績一覧画面.利用者_事業者別
        ElseIf Run.PageNo = 2 Then
            実績一覧画面ID = en.実績一覧画面.事業者_利用者別
        End If
        ' Reading クライアントForm here builds the form, so the form exists before the toggle, the event
        ' hooks and the data load below use its controls.
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        Me.クライアントForm.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' The toggle is created before the first load, while m集計タイプ_介護と医療 is still 0. The first
        ' list therefore shows care and medical figures together.
        If m認証.Is医療訪問看護 Then   '2020.04.xx 完全失敗 + 問い合わせのため
            init介護_医療_絞り込みトグルボタン(Me.クライアントForm)
        End If

        ' Failures while hooking events or loading are shown in a message box with the stack trace
        ' and do not abort construction. The debugger stops only when fc._IsDebug is set.
        Try

            AddHandler Me.m利用者別一覧._MyClick, AddressOf クライアントForm_btn一覧Click
            AddHandler Me.m利用者_事業者別一覧._MyClick, AddressOf クライアントForm_btn一覧Click
            AddHandler Me.m事業者_利用者別一覧._MyClick, AddressOf クライアントForm_btn一覧Click

            ' Row clicks record the selected user, and checkbox clicks write the 実績回収 flag.
            AddHandler Me.mLst利用者一覧._MyListClick, AddressOf クライアントForm_lst一覧Click
            AddHandler Me.mLst利用者一覧._MyCheckBoxClick, AddressOf クライアントForm_一覧リストCheckBoxClick

            ' Make初期データリスト does not read its argument; it always queries the database for
            ' Option基準年月.
            Make初期データリスト(mCashManager.mRiyosya)


        Catch ex As Exception
            MsgBox("ケア実績 一覧 でエラー - " & ex.Message & vbCr & ex.StackTrace)
            If fc._IsDebug Then
                Stop
            End If
        End Try

        ' The cursor is restored even after a load error, because the Catch block does not
        ' rethrow.
        Me.クライアントForm.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Callback run when the user-selection dialog opened by a print handler closes. Printing runs
    ''' only when the dialog returned OK, using the m印刷タイプ stored before the dialog opened.
    ''' </summary>
    Public Overrides Sub 利用者一覧リスト付き_ダイアログ_Closed()
        If Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK Then
            PrintReport()
        End If
    End Sub

    ''' <summary>
    ''' Produces the output named by m印刷タイプ. Certificates go to 印刷_サービス計画証明書. 提供票 jobs, FAX jobs and
    ''' the record list first build pages behind a progress dialog; the result then goes either to
    ''' the 実績報告 sender or to a landscape preview.
    ''' </summary>
    Private Sub PrintReport()
        ' Certificate jobs take their own CSV-and-viewer route and never reach the preview below.
        If m印刷タイプ = "サービス計画証明書" OrElse _
            m印刷タイプ = "サービス提供証明書" Then
            印刷_サービス計画証明書()
            Return
        End If

        ' Starts as Nothing. It is passed to the 提供票 printer and later to Print実績報告.
        Dim x_提供票印刷_請求リストBySakusei As PairList(Of c請求_利用者情報, Integer()) = Nothing

        ' A fresh page store, so pages left from an earlier job do not appear in this preview.
        m印刷処理.PrintDataListOfList = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell))()
        Dim pageMode As en.印刷_方向 = en.印刷_方向.よこ
        '----------------------------------------------------------
        Using wait As New cWaitカーソル(Me.クライアントForm, True)
            '----------------------------------------------------------
            Dim dlg As New d印刷中
            ' The progress dialog is passed to the printer together with its label and progress
            ' bar. Its Isキャンセル flag is read only after the dialog is closed.
            dlg.InitContors("印刷中です...", "印刷準備をしています...")
            dlg.Show()

            Select Case m印刷タイプ
                ' The 提供票 print and the FAX send build pages the same way. 居宅支援 mode uses the
                ' 利用提供票/別表 printer, and service-provider mode uses the 提供票/実績報告 printer.
                Case "提供票(確定)や別表など", "提供票FAX送信"
                    If fc.Is居宅支援モード() Then
                        Dim x利用提供票Printer As New c印刷_利用提供票_別表()
                        x利用提供票Printer.Exec利用提供票_別表印刷(Nothing, dlg, dlg.lblMsg, dlg.pbar進行状況, Nothing)
                    Else
                        Dim x提供票印刷 As New c印刷_提供票_実績報告()
                        x提供票印刷.Exec提供票_実績報告印刷(dlg, dlg.lblMsg, dlg.pbar進行状況, x_提供票印刷_請求リストBySakusei)
                    End If
                Case "実績一覧"
                    Dim x一覧印刷 As New c印刷_実績一覧印刷
                    x一覧印刷.Exec実績一覧印刷(dlg, dlg.lblMsg, dlg.pbar進行状況)
            End Select
            '----------------------------------------------------------
            '印刷中 ダイヤログ を閉じる
            dlg.Close()
            ' Cancelling in the progress dialog ends the job before any preview or sending. Exit
            ' Sub inside Using still disposes the wait cursor.
            If dlg.Isキャンセル Then Exit Sub
        End Using

        ' In service-provider mode, new-style 提供票 printing and FAX sending go to c提供票印刷送信 together
        ' with the fax flag, and return without a preview. Old-style printing and 居宅支援 mode fall
        ' through to the preview.
        If (m印刷タイプ = "提供票(確定)や別表など" AndAlso PropIni.PrintOption利用提供票別表_旧式印刷 = False) OrElse _
            m印刷タイプ = "提供票FAX送信" Then
            If fc.Isサービス提供モード Then
                Dim isFax送信あり As Boolean = (m印刷タイプ = "提供票FAX送信")
                Dim x提供票印刷 As New c提供票印刷送信()
                x提供票印刷.Print実績報告(x_提供票印刷_請求リストBySakusei, isFax送信あり)

                Return
            End If
        End If

        ' Shows every built page in landscape, from index 0 to Count - 1.
        Dim prvDlg As New c印刷プレビュー(pageMode, m印刷タイプ)
        prvDlg.Show(0, m印刷処理.PrintDataListOfList.Count - 1)

    End Sub

    ''' <summary>
    ''' Marks the picture button as selected, then opens the 実績報告 FAX history only if the FAX
    ''' provider reports internet access. Otherwise nothing opens.
    ''' </summary>
    Private Sub クライアントForm_FAX送信履歴Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DirectCast(sender, MyPictureボタン)._MyIs選択状態 = True

        If Not FcFaxProvider.FaximoProvider.TestInternetAccesible(True) Then
            Return
        End If

        Using dlg送信票選択 As dlgFAX送信履歴 = dlgFAX送信履歴.Create(Of dlgFAX送信履歴.FAX種別実績報告)()
            dlg送信票選択.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Only prepares the job. Printing happens in PrintReport after the user-selection dialog
    ''' closes with OK and 利用者一覧リスト付き_ダイアログ_Closed runs.
    ''' </summary>
    Private Sub クライアントForm_提供票確定_別表など_印刷Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        m印刷処理.PrintDataListOfList = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell))()

        m印刷タイプ = "提供票(確定)や別表など"
        Run.Show利用者一覧リスト付き_ダイアログ(New c印刷ダイアログ_一括_提供票や別表など, True, False, False)

    End Sub

    ''' <summary>
    ''' Unlike the other print handlers, this one shows its own modal send dialog and then calls
    ''' PrintReport directly when the shared dialog return value is OK.
    ''' </summary>
    Private Sub クライアントForm_提供票FAX送信_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DirectCast(sender, MyPictureボタン)._MyIs選択状態 = True

        m印刷処理.PrintDataListOfList = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell))()

        m印刷タイプ = "提供票FAX送信"

        ' A throwaway combo is filled by c統計情報.MakeCombo基準年月 only to read the selected month's
        ' key. The key is then converted to the Date the send dialog needs.
        Dim cmb基準年月 As New System.Windows.Forms.ComboBox
        c統計情報.MakeCombo基準年月(cmb基準年月, 0)
        Dim x対象年月 As Date = CDate(DirectCast(cmb基準年月.SelectedItem, cComboData).内部キー)
        Using dlg送信票 As New dlg利用提供票_送信票(x対象年月)
            dlg送信票.ShowDialog(クライアントForm)
        End Using
        ' The result is read from the shared Run field, not from the return value of ShowDialog.
        If Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK Then
            PrintReport()
        End If
    End Sub


    ''' <summary>
    ''' Both modes open the same dialog class and differ only in the type string. PrintReport sends
    ''' both strings to 印刷_サービス計画証明書.
    ''' </summary>
    Private Sub クライアントForm_サービス計画証明書_印刷Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        m印刷処理.PrintDataListOfList = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell))()
        If fc.Isサービス提供モード Then
            m印刷タイプ = "サービス提供証明書"
            Run.Show利用者一覧リスト付き_ダイアログ(New c印刷ダイアログ_サービス計画証明書, True, False, False)
        Else
            m印刷タイプ = "サービス計画証明書"
            Run.Show利用者一覧リスト付き_ダイアログ(New c印刷ダイアログ_サービス計画証明書, True, False, False)
        End If

    End Sub

    ''' <summary>
    ''' Builds the billing data for the user and month chosen in the certificate dialog and turns it
    ''' into 様式 records. It writes those records as CSV into a cleaned temp folder beside the EXE
    ''' and, on success, launches the viewer program with an argument that depends on the mode.
    ''' </summary>
    Private Sub 印刷_サービス計画証明書()

        ' Calculation object in 国保連 billing mode. It is flagged as printing a service certificate
        ' before anything is loaded.
        Dim rv_請求Inf As New c請求_利用者情報(en.請求計算方式.国保連請求_方式)
        Dim rv_請求国保連様式_リスト As New System.Collections.Generic.List(Of cデータ_請求_国保連)
        Dim rv_結果 As Boolean = False
        With rv_請求Inf
            .Isサービス提供証明書印刷中 = True
            ' The user key and the first-of-month date come from shared state left by
            ' c印刷ダイアログ_サービス計画証明書, so this method is only meaningful after that dialog.
            Dim ua対象年月 As Date = c印刷ダイアログ_サービス計画証明書.選択済み対象年月_1日
            Dim ub利用者Key As String = c印刷ダイアログ_サービス計画証明書.選択済み利用者Key

            Dim uc利用者 As cCashRiyosya = mCashManager.Get利用者情報(ub利用者Key)
            Dim ud保険証 As cCashHokensyo = uc利用者.GetHokensyoInf(ua対象年月, False, "")

            .請求年月_月初 = ua対象年月
            ' Loads only provisional or confirmed records for the month. The list builders that
            ' follow read the lists this call fills.
            .InitLoad(ub利用者Key, .請求年月_月初, en.請求_初期DB読込み_オプション.暫定または確定の実績のみ, True)
            ' When the user pays the full amount, public expense and burden reduction are not
            ' calculated.
            If dlgサービス計画証明書.Is利用者全額負担 Then
                '全額自己負担なら公費も負担額減額もなし

            Else
                .Make公費情報(.請求年月_月末, Nothing)
                .Make負担額減額(.請求年月_月末, Nothing)
            End If

            ' Starts a new, empty calculation error list for this run.
            c画面_国保連or包括.請求計算エラーメッセージ_リスト = New System.Collections.Generic.List(Of String)

            '旧式保険者番号____を設定 2012/02/01
            cV4_データ_様式_共通.Clear利用者氏名_被保険者番号_対応表()
            ' The name/insured-number table is cleared and then given only this user, so the
            ' written forms carry just this one person.
            cV4_データ_様式_共通.Add利用者氏名_被保険者番号_対応表(.保険証情報.保険者番号, .保険証情報.被保険者番号, .氏名)

            ' The per-service-kind schedules must exist before the unit lists, the 提供票 list and
            ' the 別表 list are built from them, which is why the steps run in this order.
            For Each cj単位数管理_i As c月間DB_データ In .DB月間実績_リスト
                .Makeサービス種類別スケジュール_リスト追加(.DB月単位情報_実績, cj単位数管理_i, en.プランまたは実績.実績)
            Next

            Dim isサビ管_目標_送信 = False

            .Makeサービス種類別単位数リスト初期化(.DB月間実績_リスト, .DB月単位情報_実績, .DB単位数管理実績_リスト)

            .Make提供票リスト(en.ソート_請求_基本.印刷用_事業所別_時間順_短期系_用具_特地加算, en.プランまたは実績.実績, False)
            Dim x別表リスト_測定用単純リスト As List(Of c請求_基本) = .Make別表リスト(en.プランまたは実績.実績, isサビ管_目標_送信, False)

            Dim x月合計_保険給付 As Integer = 0
            Dim x月合計_利用者一部負担金 As Integer = 0
            Dim x月合計_公費請求額 As Integer = 0
            Dim x月合計_利用者負担額 As Integer = 0
            Dim x月合計_減額負担 As Integer = 0
            Dim x月合計_利用者全額負担 As Integer = 0

            Dim x月合計_保険給付_同一建物 As Integer = 0
            Dim x月合計_利用者一部負担金_同一建物 As Integer = 0
            Dim x月合計_公費請求額_同一建物 As Integer = 0
            Dim x月合計_利用者負担額_同一建物 As Integer = 0
            Dim x月合計_減額負担_同一建物 As Integer = 0

            ' A 100-slot array for units per care level, filled by Sum単位数_金額 together with the
            ' monthly totals. Of those outputs, only the 別表 list is used later in this method.
            Dim x要介護度別_合計単位数 As Integer() = New Integer(99) {}
            Dim x単位数管理_リスト As List(Of c単位数管理DB_データ) = Nothing

            .Sum単位数_金額(x別表リスト_測定用単純リスト _
                       , x要介護度別_合計単位数 _
                       , x単位数管理_リスト _
                       , x月合計_保険給付 _
                       , x月合計_利用者一部負担金 _
                       , x月合計_公費請求額 _
                       , x月合計_利用者負担額 _
                       , x月合計_減額負担 _
                       , x月合計_利用者全額負担 _
                       , x月合計_保険給付_同一建物 _
                       , x月合計_利用者一部負担金_同一建物 _
                       , x月合計_公費請求額_同一建物 _
                       , x月合計_利用者負担額_同一建物 _
                       , x月合計_減額負担_同一建物 _
                       , False _
                       , Integer.MinValue)

            ' The 別表 list stored here is the input that the 様式 builders below read.
            .実績_別表リスト = x別表リスト_測定用単純リスト

            Dim r様式第二Added As Boolean = False
            Dim r様式第二供給Added As Boolean = False
            Dim r様式第十一Added As Boolean = False
            Dim r様式第七Added As Boolean = False


            ' Service-provider mode adds 様式第二 twice, once with the flag False and once with True.
            ' 居宅支援 mode adds 様式第十一 and then 様式第七, both skipped when the card is marked as another
            ' provider's. r様式第七Added stays False unless the 様式第十一 call changes it.
            If fc.Isサービス提供モード Then
                r様式第二Added = cデータ_様式第二.Add様式第二_利用者(False, rv_請求Inf, .実績_別表リスト, rv_請求国保連様式_リスト)
                r様式第二供給Added = cデータ_様式第二.Add様式第二_利用者(True, rv_請求Inf, .実績_別表リスト, rv_請求国保連様式_リスト)

            Else
                If Not ud保険証.IsTajigyosyo Then
                    Dim x様式第十一リスト As New System.Collections.Generic.List(Of cデータ_請求_国保連)
                    r様式第十一Added = cデータ_様式第十一.Add(r様式第七Added, rv_請求Inf, "新規", .実績_別表リスト, x様式第十一リスト)
                End If

                If Not ud保険証.IsTajigyosyo Then
                    If r様式第七Added Then
                        cデータ_様式第七.Add(rv_請求Inf, .DB月単位情報_実績.居宅介護支援費 _
                                                             , .DB月単位情報_実績.居宅介護支援_初回加算 _
                                                             , .DB月単位情報_実績.H15_43_運営基準減算 _
                                                             , .DB月単位情報_実績.退院_退所加算 _
                                                             , .DB月単位情報_実績.認知症加算 _
                                                             , .DB月単位情報_実績.独居高齢者加算 _
                                                             , .DB月単位情報_実績.中山間地域_サービス提供加算 _
                                                             , .DB月単位情報_実績.入院時連携加算 _
                                                             , .DB月単位情報_実績.緊急時カンファレンス連携加算 _
                                                             , .DB月単位情報_実績.複合型サービス連携加算 _
                                                             , .DB月単位情報_実績.小規模多機能連携加算 _
                                                             , .保険証情報.月末の居宅サービス計画_特定事業所加算区分 _
                                                             , .保険証情報.月末の居宅サービス計画_中山間事業所加算区分 _
                                                             , .保険証情報.月末の居宅サービス計画_集中減算区分 _
                                                             , rv_請求国保連様式_リスト)
                    End If
                End If
            End If


            ' CSV output runs only when a 様式第二 or 様式第十一 record was added. Otherwise rv_結果 stays
            ' False and no viewer is started.
            If r様式第二Added OrElse r様式第二供給Added OrElse r様式第十一Added Then
                Dim outputFolder As String = ""
                Dim fileName As String() = Nothing
                Dim subFolder As String() = Nothing
                Try
                    ' Temp folder beside the EXE. outputFolder always holds the last path touched,
                    ' so the error message can show where a failure happened.
                    Dim wクライアントフォルダ As String = fc.aシステム関係.実行時のEXEパス() & "\請求temp"
                    If fc.fファイル関係.Isフォルダが存在(wクライアントフォルダ) = False Then
                        outputFolder = wクライアントフォルダ
                        fc.fファイル関係.フォルダを作成(wクライアントフォルダ)
                    End If
                    '古い仮送信データを削除
                    fileName = fc.fファイル関係.ファイル名の全取得(wクライアントフォルダ, "*.*")
                    ' Old files in the folder are deleted first, then the files in each subfolder,
                    ' and the subfolders are removed last, so each run starts from an empty
                    ' folder. Empty names returned by the listing are skipped.
                    For Each f As String In fileName
                        If "" = f Then Continue For
                        outputFolder = f
                        fc.fファイル関係.ファイルを削除(outputFolder)
                    Next

                    subFolder = fc.fファイル関係.フォルダ名の全取得(wクライアントフォルダ, "*.*")
                    For Each s As String In subFolder
                        If "" = s Then Continue For
                        fileName = fc.fファイル関係.ファイル名の全取得(s, "*.*")
                        For Each f As String In fileName
                            If "" = f Then Continue For
                            outputFolder = f
                            fc.fファイル関係.ファイルを削除(outputFolder)
                        Next
                    Next
                    For Each s As String In subFolder
                        If "" = s Then Continue For
                        fc.fファイル関係.フォルダを削除(s)
                    Next

                    Dim 請求_JigyosyoNo As String = ""


                    ' Each provider gets a subfolder named J, then the provider number, then 0. An
                    ' entry is written only when it holds 様式第七 data in 居宅支援 mode or 様式第二 data in
                    ' service-provider mode.
                    For Each ci As cデータ_請求_国保連 In rv_請求国保連様式_リスト
                        With ci
                            請求_JigyosyoNo = wクライアントフォルダ & "\J" & .事業所番号 & "0"
                            ' The empty first branch lets a 居宅支援 entry with 様式第七 data through. Any
                            ' other entry continues only if it has 様式第二 data and the mode is
                            ' service-provider. For example, a 居宅支援 entry without 様式第七 data is
                            ' skipped.
                            If .様式第七_リスト.Count > 0 AndAlso fc.Is居宅支援モード Then
                            ElseIf .様式第二_リスト.Count <= 0 OrElse Not fc.Isサービス提供モード Then
                                Continue For
                            End If

                            outputFolder = 請求_JigyosyoNo
                            fc.fファイル関係.フォルダを作成(請求_JigyosyoNo)

                            ' The CSV kind follows the mode: the plan-certificate kind in 居宅支援
                            ' mode and the provision-certificate kind in service-provider mode.
                            Dim x_CsvTarget = en.請求_CSV出力_タイプ.サービス計画証明書印刷用
                            If fc.Isサービス提供モード Then
                                x_CsvTarget = en.請求_CSV出力_タイプ.サービス提供証明書印刷用
                            End If
                            '以降はすべて証明様式
                            rv_結果 = c画面_国保連or包括.WriteCsv_様式第一から様式第七まで(x_CsvTarget, ud保険証.IsYobo, ci, 請求_JigyosyoNo)
                            ' A failed write returns at once. Later providers are not written and
                            ' the viewer is not started.
                            If Not rv_結果 Then

                                Return
                            End If
                        End With
                    Next

                Catch ex As Exception
                    ' An exception is reported with the last folder or file path. rv_結果 keeps its
                    ' last value, so a failure after a successful write still launches the viewer.
                    MsgBox("サービス計画証明書の印刷でエラーが発生しました - " & ex.Message & vbCr & outputFolder)
                End Try

            End If

        End With


        ' Starts the viewer beside the EXE under a wait cursor. The argument is -証明様式７ or -証明様式２
        ' depending on the mode, with a trial flag added in trial mode.
        If rv_結果 Then
            Using wait As New cWaitカーソル(Run.メインフレームForm, True)
                '# 証明様式を開く
                Dim fVersion As String = "-証明様式７"
                If fc.Isサービス提供モード Then
                    fVersion = "-証明様式２"
                End If
                If fc.Is体験版モード Then
                    fVersion &= " -体験版"
                End If
                fc.aシステム関係.プログラムの起動(fc.aシステム関係.実行時のEXEパス() & "\■請求viewer.exe " & fVersion, True, AppWinStyle.NormalFocus)
            End Using
        End If


    End Sub

    ''' <summary>
    ''' Asks for export options, then builds the record CSV data behind a cancellable progress
    ''' dialog. Finally it asks for a file name and writes the file. Cancelling either dialog, or
    ''' producing no rows, ends without any message.
    ''' </summary>
    Private Sub クライアントForm_実績データCSV出力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim csvDlg As New dlg実績データCSV出力
        If csvDlg.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Return
        End If
        Dim c実績データ As New cCSV_実績データ
        Dim dlg As New d印刷中
        dlg.InitContors("実績データを作成中です...", "準備しています...")
        dlg.Show()
        fc._DoEvents()
        c実績データ.Exec実績データCSV_出力(dlg, dlg.lblMsg, dlg.pbar進行状況)
        dlg.Close()
        ' Nothing is saved when the progress dialog was cancelled or when no CSV rows were
        ' produced.
        If dlg.Isキャンセル Then Return
        If c実績データ.実績CSVデータ_リスト.Count <= 0 Then Return
        '-------------------------------------------------------------------------------------------------------
        Dim outputFileName As String
        With csvDlg.SaveFileDialog1

            .Title = "実績CSVデータを保存するフォルダとファイル名を指定してください。"
            .CheckPathExists = True
            ' A default name containing today's Japanese-era date is offered only when the save
            ' dialog has no file name yet.
            If "" = .FileName Then
                .FileName = "実績データ_" & fc.d日付関係.和暦YMD(fc.d日付関係.当日, False)
            End If
            .InitialDirectory = ""
            .Filter = "CSVファイル(*.CSV)|*.CSV|全てのファイル(*.*)|*.*"
            outputFileName = ""
            If .ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            outputFileName = .FileName

            c実績データ.CSVデータ_書出し(outputFileName)
        End With
        '-------------------------------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Service-provider replacement for the concentration-reduction list. It prepares the 実績一覧 job
    ''' and opens the user-selection dialog; on OK, PrintReport runs c印刷_実績一覧印刷.
    ''' </summary>
    Private Sub exec実績一覧表印刷()

        m印刷処理.PrintDataListOfList = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell))()

        m印刷タイプ = "実績一覧"
        Run.Show利用者一覧リスト付き_ダイアログ(New c印刷ダイアログ_実績一覧印刷, True, False, False)

    End Sub

    ''' <summary>
    ''' Shows the totals-sheet options. On OK it builds pages behind a progress dialog and previews
    ''' them in portrait, or reports that there is nothing to print. The page store is set to
    ''' Nothing after the preview is shown.
    ''' </summary>
    Private Sub クライアントForm_実績集計表_印刷Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Using wait As New cWaitカーソル(Run.メインフレームForm, True)

            Dim dlg As New dlg実績集計印刷
            dlg.InitControls()
            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim prvDlg As New c印刷プレビュー(en.印刷_方向.たて, "実績集計表")
                Dim uc As New d印刷中
                uc.InitContors("実績データを計算中です...", "準備しています...")
                uc.Show(Run.メインフレームForm)
                fc._DoEvents()

                Dim wPrint As New c印刷_実績集計印刷()
                wPrint.Exec実績集計印刷(uc, uc.lblMsg, uc.pbar進行状況)
                uc.Close()
                If uc.Isキャンセル Then Return
                '-------------------------------------------------------------------------------------------------------
                If m印刷処理.PrintDataListOfList.Count = 0 Then
                    MsgBox("印刷データはありません")
                Else
                    prvDlg.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
                    m印刷処理.PrintDataListOfList = Nothing
                End If
            End If
        End Using

    End Sub

    ''' <summary>
    ''' In service-provider mode this button is captioned as the monthly record list and prints that
    ''' list instead. In other modes it prints the specific-office concentration-reduction list.
    ''' </summary>
    Private Sub クライアントForm_特定集中減算一覧表_印刷Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If fc.Isサービス提供モード Then
            exec実績一覧表印刷()
            Return
        End If


        Using wait As New cWaitカーソル(Run.メインフレームForm, True)

            Dim dlg As New dlg特定集中減算印刷
            dlg.InitControls()
            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The dialog's choice about including applications still in progress is saved to
                ' PropIni before the printer runs.
                PropIni.Is特定集中減算_申請中を含む = c印刷_特定集中減算一覧表.Is申請中も対象
                Dim printer As New c印刷_特定集中減算一覧表

                Dim uc As New d印刷中
                uc.InitContors("特定事業所集中減算データを計算中です...", "準備しています...")
                uc.Show(Run.メインフレームForm)
                fc._DoEvents()

                printer.Exec特定集中減算一覧表_印刷(uc, uc.lblMsg, uc.pbar進行状況)
                uc.Close()
                If uc.Isキャンセル Then Return
                '-------------------------------------------------------------------------------------------------------
                If m印刷処理.PrintDataListOfList.Count = 0 Then
                    MsgBox("印刷データはありません")
                Else
                    Dim prvDlg As New c印刷プレビュー(en.印刷_方向.たて, "特定事業所集中減算一覧表")
                    prvDlg.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
                    m印刷処理.PrintDataListOfList = Nothing
                End If
            End If
        End Using

    End Sub



    ''' <summary>
    ''' Stores the clicked row's key as the shared selected user on the by-user and user-by-provider
    ''' layouts. On the provider-by-user layout the row key is not a plain user key, so nothing is
    ''' stored.
    ''' </summary>
    Private Sub クライアントForm_lst一覧Click(ByVal Index As Integer, ByRef obj As c一覧ComboData)
        With Me
            If 実績一覧画面ID <> en.実績一覧画面.事業者_利用者別 Then
                '事業者_利用者別のリスト click は利用者キーではない
                mFirstCare_共通情報.Selected利用者Key = obj.内部キー
            End If
        End With
    End Sub

    ''' <summary>
    ''' Switches layout by dispatching the same tab with page 0, 1 or 2. The current month is saved
    ''' first so the new page opens on the same month.
    ''' </summary>
    Private Sub クライアントForm_btn一覧Click(ByVal sender As Object, ByVal e As System.EventArgs)
        mFirstCare_共通情報.Selected実績一覧用_基準年月日 = 画面_基準年月
        If sender.Equals(Me.m利用者別一覧) Then
            Run.DispatchPage(en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_一覧, 0, False)
        ElseIf sender.Equals(Me.m利用者_事業者別一覧) Then
            Run.DispatchPage(en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_一覧, 1, False)
        ElseIf sender.Equals(Me.m事業者_利用者別一覧) Then
            Run.DispatchPage(en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_一覧, 2, False)
        End If
    End Sub


    ''' <summary>
    ''' Reloads the rows from the database; the argument is not used.
    ''' </summary>
    Public Overrides Sub 一覧表示データ_読み直し()
        Make初期データリスト(Nothing)
    End Sub

    ''' <summary>
    ''' Returns the first row in m一覧表示_データリスト for the user whose provider and service kind also
    ''' match. An empty provider or kind argument matches anything, and kinds are compared after
    ''' ToInt. When nothing matches it returns a new empty row that is not in the list yet, and the
    ''' caller adds it.
    ''' </summary>
    Private Function create一覧表示_データリスト(ByVal iFK_利用者 As String _
                                             , ByVal iFK_事業者 As String _
                                             , ByVal iサービス種類 As String) As c一覧表示_データクラス
        For Each wi As c一覧表示_データクラス In m一覧表示_データリスト
            If wi.内部キー_FK_利用者 = iFK_利用者 Then
                If "" = iFK_事業者 OrElse iFK_事業者 = wi.内部キー_FK_事業者 Then
                    If "" = iサービス種類 OrElse fc.ToInt(wi.表示用_サービス種類, False) = fc.ToInt(iサービス種類, False) Then
                        Return wi
                    End If
                End If
            End If
        Next
        Return New c一覧表示_データクラス
    End Function

    ''' <summary>
    ''' Rebuilds the 支援事業所 filter from the 支援事業所 keys of the loaded rows. The previous selection is
    ''' kept when its key is still present, and the first entry (all offices) is selected when
    ''' nothing was selected before.
    ''' </summary>
    Private Sub makeCombo支援事業所()

        Dim ua支援事業所Combo As System.Windows.Forms.ComboBox
        ' The by-user form exposes the combo as 画面_支援事業者combo, and the provider-by-user form as
        ' 画面_事業所情報combo.
        If 実績一覧画面ID = en.実績一覧画面.利用者別一覧 Then
            ua支援事業所Combo = Me.画面_支援事業者combo
        Else
            ua支援事業所Combo = Me.画面_事業所情報combo
        End If

        Dim sql支援事業所 As New cSqlString

        ' Rows without a 支援事業所 key are skipped. The keys are collected in a cSqlString and read
        ' back through its List.
        For Each ub一覧表示データ_リスト_i As c一覧表示_データクラス In Me.一覧データリスト
            If ub一覧表示データ_リスト_i Is Nothing OrElse ub一覧表示データ_リスト_i.表示用_FK_支援事業所 = "" Then
                Continue For
            End If
            sql支援事業所.Add(ub一覧表示データ_リスト_i.表示用_FK_支援事業所, True, "", ",", "")
        Next

        ' The current selection is remembered before Clear removes the items. An item with an
        ' empty key stands for "no previous selection".
        Dim ub支援事業所 As New cComboData("", "")
        With ua支援事業所Combo.Items
            If ua支援事業所Combo.SelectedItem IsNot Nothing Then
                ub支援事業所 = DirectCast(ua支援事業所Combo.SelectedItem, cComboData)
            End If
            .Clear()
            .Add(New cComboData("(全支援事業者)", ""))

            Dim ek支援事業所情報 As cCashJigyosyo
            Dim ud支援事業所 As cComboData
            For Each u事業所Key As String In sql支援事業所.List

                ek支援事業所情報 = mCashManager.Get_サービス事業所情報_PK_Key(u事業所Key)
                ' The name comes from GetKobetuMeisyo(43) and falls back to GetKobetuMeisyo(46)
                ' when that is empty.
                Dim us支援事業名 As String = ek支援事業所情報.GetKobetuMeisyo(43)
                If "" = us支援事業名 Then
                    us支援事業名 = ek支援事業所情報.GetKobetuMeisyo(46)
                End If
                ud支援事業所 = New cComboData(us支援事業名, u事業所Key)
                .Add(ud支援事業所)
                ' When a new item has the remembered key, it replaces the remembered object, so
                ' the selection below points at an item that is actually in the list.
                If ud支援事業所.内部キー = ub支援事業所.内部キー Then
                    ub支援事業所 = ud支援事業所
                End If
            Next

        End With
        ' An empty remembered key selects index 0, the all-offices entry.
        If "" = ub支援事業所.内部キー Then
            ua支援事業所Combo.SelectedIndex = 0
        Else
            ua支援事業所Combo.SelectedItem = ub支援事業所
        End If

    End Sub

    ''' <summary>
    ''' The rows loaded for the month. Each Make初期データリスト call rebuilds it, and find一覧_補助情報リスト and
    ''' Is条件_一致 search it.
    ''' </summary>
    Private m一覧表示_データリスト As System.Collections.Generic.List(Of c一覧表示_データクラス)

    ''' <summary>
    ''' Loads the month's rows in three passes: care records joined with their unit totals, planned
    ''' units from the plan tables, and medical billing records. The by-user layout then merges rows
    ''' per user. Finally the list is sorted by よみ, and each row is tagged as care, medical or both
    ''' before it goes to the base class as 一覧データリスト.
    ''' </summary>
    Public Overloads Overrides Sub Make初期データリスト(ByVal LoadList() As Object)
        m一覧表示_データリスト = New System.Collections.Generic.List(Of c一覧表示_データクラス)

        ' Counter for the index given to each newly created row. It starts at -1 so the first new
        ' row gets 0.
        Dim i_行Index As Integer = -1
        Dim Adox As cAdo = fc.AdoObj_Seq

        '****************************************************************************************************
        Dim sql実績単位数_List = "Select M.*, K.*, K.[更新キー] As [実績単位数TBL_更新キー], M.[FK_利用者] As [利用者], M.[レコード更新情報] As [最新更新日時] "
        ' Left empty, so the branch that reads 計画単位数 from the main query is skipped. Planned units
        ' come only from the plan-table pass.
        Dim sql予定単位数_List = ""

        ' Placeholders: {0} is the monthly table aliased M, {3} the unit table aliased K, {1} the
        ' WHERE prefix from AdoMakeSqlWhere and {2} the year-month number. Rows come back ordered
        ' by user.
        Dim sql = String.Concat(sql実績単位数_List, sql予定単位数_List _
                            , " From {0} M Left Outer Join {3} K On K.[レコード削除情報] Is Null And K.[年月] = [実績_対象年月] And K.[FK_利用者] = M.[FK_利用者] {1} [実績_対象年月] = '{2}' Order By M.[FK_利用者]")

        '*** INNER JOIN だと [単位数管理] レコードだけあって [月単位情報] レコードが無い時、メインループが1つも回らない。LEFT では []が全部デフォルト値 ***
        Dim sql実績単位数 As String = String.Format(sql, "T_実績管理_月単位情報", AdoMakeSqlWhere("M", False), fc.d日付関係.西暦YM_Int(Me.Option基準年月), "T_実績管理_単位数管理")

        With Adox
            .GetRs(sql実績単位数)

            ' A monthly row is skipped, after MoveNext, in four cases. The user has no insured
            ' number for the month. 居宅支援 mode finds the card marked as another provider's.
            ' Service-provider mode finds a provider that is not the company's own for that kind.
            ' Or a kind other than 99 has zero units.
            While Not .EOF
                Dim uc利用者情報 As cCashRiyosya = mCashManager.Get利用者情報(.GetString("利用者"))
                Dim ud被保険者証 As cCashHokensyo = uc利用者情報.GetHokensyoInf(Me.Option基準年月, False, "")

                If "" = ud被保険者証.HihoNo OrElse (fc.Is居宅支援モード AndAlso ud被保険者証.IsTajigyosyo) Then
                    '------------------------------------
                    '他事業所で実施 または
                    '医療しか使っていない場合
                    '------------------------------------
                    .MoveNext()
                    Continue While
                End If

                ' Keeps only services the company itself provides, matched on both the kind code
                ' and the provider number.
                If fc.Isサービス提供モード Then
                    If mCashManager.Get自社情報().Is自社_サービス提供事業所(fc.ToInt(.GetString("サービス種類コード"), False), .GetString("FK_サービス提供事業所番号")) Then
                        '
                    Else

                        .MoveNext()
                        Continue While
                    End If
                End If


                '----------------------------------------
                '日単位で単位数を消した場合、更新キーが残ってしまうため
                If 99 <> fc.ToInt(.GetString("サービス種類コード"), False) AndAlso 0 = Null2Int(.GetInt("訪通_当月単位数")) Then
                    Debug.Print("当月単位数=0：" & uc利用者情報.simei & " " & uc利用者情報.PK_Key)
                    .MoveNext()
                    Continue While
                End If

                If "1490100029_0" = .GetString("FK_サービス提供事業所番号") Then
                    uc利用者情報 = uc利用者情報
                End If


                ' Reuses an existing row with the same user, provider and kind; otherwise a new
                ' blank row comes back.
                Dim wj = Me.create一覧表示_データリスト(.GetString("利用者"), .GetString("FK_サービス提供事業所番号"), .GetString("サービス種類コード"))

                ' A blank row has neither key yet. That is how a new row is recognised and given
                ' the next index.
                If "" = wj.内部キー_FK_事業者 AndAlso "" = wj.内部キー_FK_利用者 Then
                    i_行Index += 1
                    wj.行Index = i_行Index
                End If
                ' Values are overwritten by each record, so a reused row's single-value fields end
                ' up holding the last matching record's values.
                wj.Is他事業所 = ud被保険者証.IsTajigyosyo
                wj.内部キー_FK_利用者 = uc利用者情報.PK_Key
                wj.表示用_プラン状態 = .GetString("実績_状態")
                wj.表示用_請求対象外 = .GetBoolean("請求外フラグ")
                wj.表示用_更新日時 = .GetDate("最新更新日時")
                wj.表示用_初回加算 = .GetString("居宅介護支援_初回加算")
                wj.表示用_運営減算 = .GetString("H15_43_運営基準減算")
                wj.表示用_利用単位数 = Null2Int(.GetInt("訪通_当月単位数"))
                If "" <> sql予定単位数_List Then
                    wj.表示用_計画単位数 = Null2Int(.GetInt("計画単位数"))
                End If
                If "０７" = uc利用者情報.Mei Then
                    '---------------------------------------------------------------
                    Debug.Print("０７ = " & wj.表示用_利用単位数)
                End If


                ' In medical-only mode under Is医療訪問看護, the care benefit, self-pay and amount
                ' fields are zeroed here. The used units were already filled above.
                If m認証.Is医療訪問看護 AndAlso 2 = m集計タイプ_介護と医療 Then
                    wj.表示用_給付単位数 = 0
                    wj.表示用_制限給付単位数 = 0
                    wj.表示用_自費単位数 = 0
                    wj.表示用_保険負担額 = 0
                    wj.表示用_公費負担額 = 0
                    wj.表示用_利用者負担額 = 0
                Else
                    wj.表示用_給付単位数 = Null2Int(.GetInt("訪通_保険対象_当月単位数"))
                    wj.表示用_制限給付単位数 = wj.表示用_給付単位数
                    wj.表示用_自費単位数 = Null2Int(.GetInt("自費分振分け単位数"))
                    wj.表示用_保険負担額 = Null2Int(.GetInt("訪通_保険負担分_金額"))
                    wj.表示用_公費負担額 = Null2Int(.GetInt("訪通_公費負担分_金額"))
                    ' Negative user-burden values are clamped to 0; for example, -300 is stored as
                    ' 0.
                    wj.表示用_利用者負担額 = Math.Max(0, Null2Int(.GetInt("訪通_利用者負担分_金額")))
                End If

                wj.一覧表示用_担当者ID = .GetString("ケアプラン_担当者コード")
                ' Slots 1 to 3 hold the provider key and service kind of the first, second and
                ' third self-pay priority. Slot 0 is not used.
                Dim x_自費単位_優先No(3) As Integer
                Dim x_自費単位_Key(3) As String

                Dim wArray() As String

                ' Each priority field holds a provider key and a kind joined by &c_. The separator
                ' is replaced by a comma before the split, and RedimPreserve ensures index 1
                ' exists. For "ABC&c_13" the key is ABC and the kind is 13. A non-numeric second
                ' part leaves the slot empty.
                wArray = fc.s文字関係.RedimPreserve(Split(Replace(.GetString("自費_第一優先_指定事業所番号"), "&c_", ","), ",", -1, CompareMethod.Binary), 1)
                If fc.s文字関係.Is数値(wArray(1), True, True) Then
                    x_自費単位_Key(1) = wArray(0)
                    x_自費単位_優先No(1) = fc.ToInt(wArray(1), False)
                End If
                wArray = fc.s文字関係.RedimPreserve(Split(Replace(.GetString("自費_第二優先_指定事業所番号"), "&c_", ","), ",", -1, CompareMethod.Binary), 1)
                If fc.s文字関係.Is数値(wArray(1), True, True) Then
                    x_自費単位_Key(2) = wArray(0)
                    x_自費単位_優先No(2) = fc.ToInt(wArray(1), False)
                End If
                wArray = fc.s文字関係.RedimPreserve(Split(Replace(.GetString("自費_第三優先_指定事業所番号"), "&c_", ","), ",", -1, CompareMethod.Binary), 1)
                If fc.s文字関係.Is数値(wArray(1), True, True) Then
                    x_自費単位_Key(3) = wArray(0)
                    x_自費単位_優先No(3) = fc.ToInt(wArray(1), False)
                End If
                ' Attaches the user's cache data to the row before the layout-specific fields are
                ' set.
                Me.データセット_キャッシュ利用者(uc利用者情報, wj)
                Dim uc事業所キャッシュ As cCashJigyosyo = Nothing
                ' The by-user layout needs only the kana name as its sort key. The other layouts
                ' also get the service kind, the provider fields, the implementation check and the
                ' update key the checkbox uses.
                If 実績一覧画面ID = en.実績一覧画面.利用者別一覧 Then
                    wj.よみ = uc利用者情報.KanaSei & " " & uc利用者情報.KanaMei
                Else
                    wj.表示用_サービス種類 = fc.ToInt(.GetString("サービス種類コード"), False)
                    If fc.Is居宅支援モード Then
                        uc事業所キャッシュ = mCashManager.Get_サービス事業所情報_PK_Key(.GetString("FK_サービス提供事業所番号"))
                        ' User-by-provider sort key: surname and given name, each padded with
                        ' eight spaces and cut to 10 characters, then the kind, then the provider
                        ' kana. A 4-character surname becomes those 4 characters plus 6 spaces, so
                        ' the name parts line up when sorting.
                        If 実績一覧画面ID = en.実績一覧画面.利用者_事業者別 Then
                            wj.よみ = Mid(uc利用者情報.KanaSei & "        ", 1, 10) _
                                            & " " & Mid(uc利用者情報.KanaMei & "        ", 1, 10) _
                                            & "_" & wj.表示用_サービス種類 _
                                            & "_" & uc事業所キャッシュ.名称_フリガナ         'サービス種類で計画の解析をして見やすく
                        Else
                            ' Provider-by-user sort key: provider kana, provider number, adjusted
                            ' surname, given name and kind. Rows therefore group by provider and
                            ' then by user.
                            wj.よみ = uc事業所キャッシュ.名称_フリガナ _
                                            & "_" & uc事業所キャッシュ.事業所番号 _
                                            & "_" & cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(uc利用者情報.KanaSei) & " " & uc利用者情報.KanaMei _
                                            & "_" & wj.表示用_サービス種類
                        End If

                        wj.内部キー_FK_事業者 = uc事業所キャッシュ.PK_サービス事業者
                        wj.表示用_事業所番号 = uc事業所キャッシュ.事業所番号
                        wj.表示用_事業所名 = uc事業所キャッシュ.GetKobetuMeisyo(fc.ToInt(wj.表示用_サービス種類, False))
                        wj.表示用_実施チェック = .GetBoolean("実績回収")

                        ' Integer.MinValue means "no priority". The row's provider and kind are
                        ' compared with the three parsed slots in order, and the first match gives
                        ' 1, 2 or 3.
                        wj.表示用_自費優先 = Integer.MinValue
                        If wj.内部キー_FK_事業者 = x_自費単位_Key(1) AndAlso fc.ToInt(wj.表示用_サービス種類, False) = x_自費単位_優先No(1) Then
                            '優先_1
                            wj.表示用_自費優先 = 1
                        ElseIf wj.内部キー_FK_事業者 = x_自費単位_Key(2) AndAlso fc.ToInt(wj.表示用_サービス種類, False) = x_自費単位_優先No(2) Then
                            '優先_2
                            wj.表示用_自費優先 = 2
                        ElseIf wj.内部キー_FK_事業者 = x_自費単位_Key(3) AndAlso fc.ToInt(wj.表示用_サービス種類, False) = x_自費単位_優先No(3) Then
                            '優先_3
                            wj.表示用_自費優先 = 3
                        End If
                    Else


                        ' Service-provider mode: the provider shown is the care-management office
                        ' taken from the insured card, looked up with code 46 for 予防 cards and 43
                        ' otherwise. The implementation check comes from サービス提供_実績回収.
                        Dim x事業所Key As Integer = IIf(ud被保険者証.IsYobo, 46, 43)
                        Dim xサービス事業所No As String = ""
                        Dim xサービス事業所名 As String = ""
                        Call mCashManager.Get_サービス事業所情報_JigyosyoNo(x事業所Key, ud被保険者証.SiteiJigyosyoNo43_Jno, xサービス事業所No, xサービス事業所名, False, "", "")
                        uc事業所キャッシュ = mCashManager.Get_サービス事業所情報_PK_Key(xサービス事業所No)

                        wj.よみ = uc事業所キャッシュ.名称_フリガナ _
                                        & "_" & uc事業所キャッシュ.事業所番号 _
                                        & "_" & cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(uc利用者情報.KanaSei) & " " & uc利用者情報.KanaMei _
                                        & "_" & wj.表示用_サービス種類         'サービス種類で計画の解析をして見やすく
                        wj.内部キー_FK_事業者 = uc事業所キャッシュ.PK_サービス事業者
                        wj.表示用_事業所番号 = uc事業所キャッシュ.事業所番号
                        wj.表示用_事業所名 = uc事業所キャッシュ.GetKobetuMeisyo(x事業所Key)
                        '---------------------------------------------------------------------------------
                        wj.表示用_実施チェック = .GetBoolean("サービス提供_実績回収")
                        '---------------------------------------------------------------------------------

                    End If
                    '------------------------------------------
                    'V4 の実績系は事業者_利用者別一覧での、実績回収項目の更新のため
                    wj.内部キー_実績単位数TBL_更新キー = .GetString("実績単位数TBL_更新キー")
                    '------------------------------------------
                End If
                'ここでリストに追加
                If Not m一覧表示_データリスト.Contains(wj) Then m一覧表示_データリスト.Add(wj)
                .MoveNext()

            End While
            '***********************************************************************************************************************
            '利用者別の計画単位数を算出する  2016.02.10
            Dim sql_予定管理_月単位情報_連携_単位管理_From_切替 = "Select KK.*, MM.[ケアプラン_状態] From [T_予定管理_単位数管理] KK Inner Join [T_予定管理_月単位情報] MM On MM.[レコード削除情報] Is Null And MM.[ケアプラン_対象年月] = '" & fc.d日付関係.西暦YM_Int(Me.Option基準年月) & "' And MM.[FK_利用者] = KK.[FK_利用者] And MM.[ケアプラン_状態] <> '試算' And MM.[ケアプラン_状態] <> '' " & AdoMakeSqlWhere("KK", False) & " KK.[FK_メイン] = MM.[PK_プラン_メイン]"
            ' Planned units come from plan unit rows for the month whose plan is neither 試算 nor
            ' blank. 居宅支援 mode takes all of them; service-provider mode takes only rows whose
            ' provider is the company's own for that kind.
            .GetRs(sql_予定管理_月単位情報_連携_単位管理_From_切替)
            While Not .EOF
                If fc.Is居宅支援モード OrElse
                        mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(.GetString("サービス種類コード"), False)) = .GetString("FK_サービス提供事業所番号") Then
                    ' Units are added to the first loaded row of the same user only, and then the
                    ' search stops. Users without a loaded row get no planned units.
                    For Each wj As c一覧表示_データクラス In m一覧表示_データリスト
                        If .GetString("FK_利用者") = wj.内部キー_FK_利用者 Then
                            If "ﾔﾏﾀﾞ ﾀﾛｳ" = wj.よみ Then
                                wj = wj
                            End If
                            '-------------------------------------
                            Dim tanni抽出 As Integer = Null2Int(.GetInt("訪通_当月単位数"))

                            wj.表示用_計画単位数 += tanni抽出
                            '-------------------------------------
                            Exit For
                        End If
                    Next
                End If
                .MoveNext()
            End While
            '***********************************************************************************************************************
            For Each wi_医療請求実績 As cAdo In New SelectAll(c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.実績), String.Format("[対象年月] = '{0}'", fc.d日付関係.西暦YM_Int(Me.Option基準年月)), "", Adox)
                ' Medical billing pass. A user without a loaded row gets a new medical row if it
                ' passes the insurance checks below, and the amounts are then added to that user's
                ' first row.
                Dim wj医療 As c一覧表示_データクラス = find一覧_補助情報リスト(.GetString("FK_利用者"))  '2016.02.10 処理を移動
                If wj医療 Is Nothing Then
                    wj医療 = New c一覧表示_データクラス
                    wj医療.内部キー_FK_利用者 = .GetString("FK_利用者")  ' ※ MyClass.内部キー_FK_利用者Set は利用者キャッシュもセットするのでそのまま使わない
                    wj医療.表示用_プラン状態 = .GetString("状態")
                    wj医療.利用者キャッシュデータ = mCashManager.Get利用者情報(wj医療.内部キー_FK_利用者)
                    wj医療.被保険者証データ = wj医療.利用者キャッシュデータ.GetHokensyoInf(Me.Option基準年月, False, "")
                    ' Without a care insured number, the user is dropped in 居宅支援 mode. In
                    ' service-provider mode the user needs a medical insurance card or a
                    ' public-expense record for the month.
                    If "" = wj医療.被保険者証データ.HihoNo Then
                        If fc.Is居宅支援モード Then
                            Continue For
                        Else
                            Dim ua被保険者証_医療 As List(Of cデータ_利用者_医療保険_被保) = wj医療.利用者キャッシュデータ.GetHokensyoInf_IryoN(Me.Option基準年月)
                            Dim ub公費 As List(Of cデータ_利用者_医療保険_公費) = wj医療.利用者キャッシュデータ.GetKohiInf_IryoN(Me.Option基準年月, DateTime.MinValue, 190001)
                            If 0 < ua被保険者証_医療.Count Then
                                'どちらか存在すればよい
                            ElseIf ub公費 IsNot Nothing AndAlso 0 < ub公費.Count Then
                                'どちらか存在すればよい
                            Else
                                Continue For
                            End If
                        End If
                    Else
                        ' With a care number, 居宅支援 mode drops cards marked as another provider's.
                        ' The row gets the office found from the card, using code 13 for 予防 and 63
                        ' otherwise.
                        If fc.Is居宅支援モード AndAlso wj医療.被保険者証データ.IsTajigyosyo Then
                            Continue For
                        End If
                        Dim ej_j As Integer = IIf(wj医療.被保険者証データ.IsYobo, 13, 63)   ' c_事業所Num_基本包括 , c_事業所Num_基本居宅

                        Dim x_事業所Cd As String = ""
                        Dim x_事業所名 As String = ""
                        Call mCashManager.Get_サービス事業所情報_JigyosyoNo(ej_j, wj医療.被保険者証データ.SiteiJigyosyoNo43_Jno, x_事業所Cd, x_事業所名, False, "", "")
                        Dim x_事業所情報 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(x_事業所Cd)
                        wj医療.よみ = x_事業所情報.名称_フリガナ _
                                        & "_" & x_事業所情報.事業所番号 _
                                        & "_" & cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(wj医療.利用者キャッシュデータ.KanaSei) & " " & wj医療.利用者キャッシュデータ.KanaMei _
                                        & "_" & wj医療.表示用_サービス種類         'サービス種類で計画の解析をして見やすく
                        wj医療.内部キー_FK_事業者 = x_事業所情報.PK_サービス事業者
                        wj医療.表示用_事業所番号 = x_事業所情報.事業所番号
                        wj医療.表示用_事業所名 = x_事業所情報.GetKobetuMeisyo(ej_j)

                    End If
                    wj医療.Is他事業所 = wj医療.被保険者証データ.IsTajigyosyo
                    wj医療.要介護度 = wj医療.被保険者証データ.Yokaigodo
                    wj医療.申請区分 = wj医療.被保険者証データ.SinseiKubun
                    wj医療.表示用_更新日時 = .GetDate("レコード更新情報")

                    wj医療.表示用_保険負担額 = 0
                    wj医療.表示用_利用者負担額 = 0
                    wj医療.表示用_公費負担額 = 0
                    ' New medical rows start with zero care amounts and Is医療 set. Only rows that
                    ' pass every check reach the Add below.
                    wj医療.Is医療 = True

                    Dim y更新日時 As Date = .GetDate("レコード更新情報")
                    '2019.02.06
                    wj医療.表示用_請求対象外 = .GetBoolean("請求外フラグ")
                    wj医療.表示用_プラン状態 = .GetString("状態")

                    'ここでリストに追加
                    Me.m一覧表示_データリスト.Add(wj医療)
                End If

                ' Care-only mode leaves medical amounts out entirely. Otherwise the row keeps the
                ' latest update time (in medical-only mode, simply this record's time), and the
                ' medical amounts are summed into the 医療用 fields.
                If m認証.Is医療訪問看護 AndAlso 1 = m集計タイプ_介護と医療 Then
                    '何もしない
                Else
                    Dim y更新日時 As Date = .GetDate("レコード更新情報")
                    If wj医療.表示用_更新日時 < y更新日時 Then
                        wj医療.表示用_更新日時 = y更新日時
                    End If

                    If m認証.Is医療訪問看護 AndAlso 2 = m集計タイプ_介護と医療 Then
                        wj医療.表示用_更新日時 = y更新日時
                    End If

                    wj医療.医療用_保険負担額 += Null2Int(.GetInt("保険給付額"))
                    wj医療.医療用_利用者負担額 += Null2Int(.GetInt("利用者負担額"))
                    '2015.12.xx  複数の同種サービス実績の統合
                    wj医療.医療用_公費負担額 += Null2Int(.GetInt("公費請求額"))

                End If
            Next
            '***********************************************************************************************************************
            If 実績一覧画面ID = en.実績一覧画面.利用者別一覧 Then
                ' By-user layout: every loaded row is folded into one row per user. Inside this
                ' branch the provider and kind keys stay empty, so create一覧表示_データリスト matches on
                ' the user alone. For example, two rows of 300 and 200 units for the same user
                ' become one row of 500.
                Dim scope_一覧表示_データリスト = m一覧表示_データリスト
                m一覧表示_データリスト = New System.Collections.Generic.List(Of c一覧表示_データクラス)
                For Each wj原本 As c一覧表示_データクラス In scope_一覧表示_データリスト
                    Dim y_複数の同種サービス実績の統合_サービス種類 As String = ""
                    Dim y_複数の同種サービス実績の統合_事業所Key As String = ""
                    If 実績一覧画面ID <> en.実績一覧画面.利用者別一覧 Then
                        '複数の同種サービス実績で統合
                        y_複数の同種サービス実績の統合_サービス種類 = wj原本.表示用_サービス種類
                        y_複数の同種サービス実績の統合_事業所Key = wj原本.内部キー_FK_事業者
                    End If

                    Dim now一覧表示データ = create一覧表示_データリスト(wj原本.内部キー_FK_利用者 _
                                                                        , y_複数の同種サービス実績の統合_事業所Key _
                                                                        , y_複数の同種サービス実績の統合_サービス種類)
                    With now一覧表示データ
                        .よみ = wj原本.よみ
                        .Is他事業所 = wj原本.Is他事業所
                        .表示用_プラン状態 = wj原本.表示用_プラン状態
                        .表示用_請求対象外 = wj原本.表示用_請求対象外
                        .表示用_更新日時 = wj原本.表示用_更新日時
                        .表示用_初回加算 = wj原本.表示用_初回加算
                        .表示用_運営減算 = wj原本.表示用_運営減算
                        ' Medical-only mode zeroes the used and planned units on the merged row;
                        ' in every other mode they are summed.
                        If m認証.Is医療訪問看護 AndAlso 2 = m集計タイプ_介護と医療 Then
                            .表示用_利用単位数 = 0
                            .表示用_計画単位数 = 0
                        Else
                            .表示用_利用単位数 += wj原本.表示用_利用単位数
                            .表示用_計画単位数 += wj原本.表示用_計画単位数
                        End If
                        .表示用_給付単位数 += wj原本.表示用_給付単位数
                        .表示用_自費単位数 += wj原本.表示用_自費単位数
                        .表示用_保険負担額 += wj原本.表示用_保険負担額
                        .表示用_公費負担額 += wj原本.表示用_公費負担額
                        .表示用_利用者負担額 += wj原本.表示用_利用者負担額

                        '2015.12.xx 同一種類複数
                        .医療用_保険負担額 += wj原本.医療用_保険負担額
                        .医療用_公費負担額 += wj原本.医療用_公費負担額
                        .医療用_利用者負担額 += wj原本.医療用_利用者負担額

                        ' Single-value fields take the last source row's value.
                        .表示用_実施チェック = wj原本.表示用_実施チェック
                        .表示用_サービス種類 = wj原本.表示用_サービス種類
                        .表示用_事業所番号 = wj原本.表示用_事業所番号
                        .表示用_事業所名 = wj原本.表示用_事業所名
                        .Is医療 = wj原本.Is医療
                        .一覧表示用_担当者ID = wj原本.一覧表示用_担当者ID
                        ' A row that still has no user key came back new from the lookup, so it is
                        ' keyed and added once. Later rows of the same user find it and add to it.
                        If "" = .内部キー_FK_利用者 Then
                            '-----------------------------------------------------------
                            '新規
                            .内部キー_FK_利用者 = wj原本.内部キー_FK_利用者
                            m一覧表示_データリスト.Add(now一覧表示データ)      '今あるサービス種類か、新規にサービス種類を作る
                        End If
                        Me.データセット_キャッシュ利用者(wj原本.利用者キャッシュデータ, now一覧表示データ)
                    End With
                Next
            End If

            ' Sorting is by よみ, which is why each layout built its own sort key above.
            m一覧表示_データリスト = Me.s_Sort一覧表示データ(m一覧表示_データリスト)
            For Each wx As c一覧表示_データクラス In m一覧表示_データリスト
                ' A positive sum of the three care amounts marks care data. A positive sum of the
                ' medical amounts marks medical data and adds those amounts to the shown amounts.
                ' For example, care 0 and medical 1,200 gives 医療のみ. A row with neither keeps its
                ' previous status.
                If 0 < wx.表示用_保険負担額 + wx.表示用_公費負担額 + wx.表示用_利用者負担額 Then
                    wx.Is実績あり_介護 = True
                Else
                    wx.Is実績あり_介護 = False
                End If
                If 0 < wx.医療用_保険負担額 + wx.医療用_公費負担額 + wx.医療用_利用者負担額 Then
                    wx.Is実績あり_医療 = True
                    wx.表示用_保険負担額 += Null2Int(wx.医療用_保険負担額)
                    wx.表示用_公費負担額 += Null2Int(wx.医療用_公費負担額)
                    wx.表示用_利用者負担額 += Null2Int(wx.医療用_利用者負担額)
                Else
                    wx.Is実績あり_医療 = False
                End If

                If wx.Is実績あり_介護 Then
                    If wx.Is実績あり_医療 Then
                        wx.en介護と医療_利用者ステータス = en.介護と医療.両方
                    Else
                        wx.en介護と医療_利用者ステータス = en.介護と医療.介護のみ
                    End If
                Else
                    If wx.Is実績あり_医療 Then
                        wx.en介護と医療_利用者ステータス = en.介護と医療.医療のみ
                    End If
                End If
            Next
        End With

        '-----------------------------------------------------------------
        Me.mPre状態_有効無効 = Me.m画面_無効Check.Checked

        ' The base class receives the rows here. Which rows are shown is decided later through
        ' Is条件_一致.
        Me.一覧データリスト = m一覧表示_データリスト
        If mOld_Option基準年月 = Me.Option基準年月 AndAlso
                mPre集計タイプ選択状態_介護と医療 = m集計タイプ_介護と医療 AndAlso
                mPre状態_有効無効 <> m画面_無効Check.Checked Then
        Else

            ' Rebuilds the per-user sums, records the month and points m利用者リスト at it.
            Me.make一覧_補助情報リスト()

            mOld_Option基準年月 = Me.Option基準年月
            m利用者リスト.Select基準年月(Me.Option基準年月)
        End If

        Me.データセット_現在情報更新()

        ' Only service-provider mode has a 支援事業所 filter to refill.
        If fc.Isサービス提供モード Then
            Me.makeCombo支援事業所()
        End If

    End Sub

    'イベントライブラリ
    Public Overrides Sub SetData1行分(ByVal id As c一覧表示_データクラス)

        ' Refreshes one row from the helper dictionary. The 担当者 ID and name are refreshed in every
        ' mode; the units and amounts are refreshed as well in every mode except 居宅支援, and except
        ' the provider-by-user layout in service-provider mode.
        If fc.Is居宅支援モード Then
            'この別メソッドは設定なし
        End If


        If 実績一覧画面ID <> en.実績一覧画面.利用者別一覧 Then
            '----------------------
            '全一覧共通処理
        End If
        ' Rows without user cache data are left unchanged.
        If id.利用者キャッシュデータ Is Nothing Then
            'Class内で処理を完結
        Else
            Dim ld As c実績管理_一覧.c一覧_補助情報 = Nothing

            With id
                If m一覧_補助情報リスト IsNot Nothing Then
                    ' The 担当者 from the helper entry takes precedence. If it is empty, the user's
                    ' own TantosyaId is used and no name is set. Otherwise the surname is taken
                    ' from the staff cache when the staff code is found.
                    If m一覧_補助情報リスト.TryGetValue(.内部キー_FK_利用者, ld) Then
                        .一覧表示用_担当者ID = ld.XXメイン_担当者ID
                        If "" = .一覧表示用_担当者ID Then
                            .一覧表示用_担当者ID = .利用者キャッシュデータ.TantosyaId
                        Else
                            If "" <> .一覧表示用_担当者ID Then
                                Dim ud職員キャッシュ As cデータ_ログイン = mCashManager.Get職員情報(.一覧表示用_担当者ID)
                                If "" <> ud職員キャッシュ.SyokuinCode Then
                                    .Dis担当者名 = ud職員キャッシュ.Sei
                                End If
                            End If
                        End If
                    End If
                End If

                ' 居宅支援 mode keeps the figures loaded by Make初期データリスト.
                If fc.Is居宅支援モード Then
                    Return
                End If

                If (fc.Isサービス提供モード AndAlso 実績一覧画面ID = en.実績一覧画面.事業者_利用者別) Then
                    'Gone
                Else
                    ' Figures are zeroed first, so a user missing from the dictionary shows zeros
                    ' instead of stale values.
                    .表示用_利用単位数 = 0
                    .表示用_給付単位数 = 0
                    .表示用_自費単位数 = 0
                    .表示用_保険負担額 = 0
                    .表示用_公費負担額 = 0
                    .表示用_利用者負担額 = 0
                    If Me.m一覧_補助情報リスト.TryGetValue(.内部キー_FK_利用者, ld) Then
                        If "KY000003" = id.内部キー_FK_利用者 Then
                            id = id
                        End If
                        .表示用_利用単位数 = ld.利用単位数
                        .表示用_給付単位数 = ld.給付単位数
                        .表示用_自費単位数 = ld.自費単位数
                        .表示用_保険負担額 = ld.保険分負担額
                        .表示用_公費負担額 = ld.公費分負担額
                        .表示用_利用者負担額 = ld.利用者負担額

                        .一覧表示用_担当者ID = ld.XXメイン_担当者ID
                        If "" = .一覧表示用_担当者ID Then
                            .一覧表示用_担当者ID = .利用者キャッシュデータ.TantosyaId
                        Else
                            If "" <> .一覧表示用_担当者ID Then
                                Dim ud職員キャッシュ As cデータ_ログイン = mCashManager.Get職員情報(.一覧表示用_担当者ID)
                                If "" <> ud職員キャッシュ.SyokuinCode Then
                                    .Dis担当者名 = ud職員キャッシュ.Sei
                                End If
                            End If
                        End If
                    End If
                End If

            End With
        End If
    End Sub

    ''' <summary>
    ''' Despite the name, this searches the loaded rows, not the helper dictionary. It returns the
    ''' user's first row, or Nothing.
    ''' </summary>
    Private Function find一覧_補助情報リスト(ByVal iFK_利用者 As String) As c一覧表示_データクラス

        For Each uc As c一覧表示_データクラス In m一覧表示_データリスト
            If uc.内部キー_FK_利用者 = iFK_利用者 Then
                Return uc
            End If
        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' 補助情報 との 条件一致は全項目をちゃんとシらべているか
    ''' </summary>
    Public Overrides Function Is条件_一致(ByVal id As c一覧表示_データクラス) As Boolean

        ' Applies layout and mode checks on top of the base class result. Rows without user cache
        ' data keep the base result.
        Dim x一致 As Boolean = MyBase.Is条件_一致(id)

        If x一致 Then

            If id.利用者キャッシュデータ Is Nothing Then
            Else


                ' In 居宅支援 mode a user is shown only when a monthly record row was loaded. When a
                ' 担当者 filter is set, that row's 担当者 must also match.
                If fc.Is居宅支援モード Then
                    Dim w As c一覧表示_データクラス = Me.find一覧_補助情報リスト(id.利用者キャッシュデータ.PK_Key)
                    If w Is Nothing Then
                        x一致 = False   '居宅なら「月単位情報_実績」が無ければ、サービス提供実績が無し = 表示できない
                    Else
                        If fc.Is居宅支援モード AndAlso "" <> Me.Option担当者 Then
                            If w.一覧表示用_担当者ID <> Me.Option担当者 Then
                                x一致 = False
                            End If
                        End If
                    End If

                Else

                    ' Provider-by-user layout: a service-kind filter of 0 passes every row.
                    ' Otherwise the row's kind must equal the filter or its 予防 counterpart.
                    If 実績一覧画面ID = en.実績一覧画面.事業者_利用者別 Then
                        If 0 <> Me.Optionサービス種類 AndAlso fc.ToInt(id.表示用_サービス種類, False) <> Me.Optionサービス種類 _
                                AndAlso fc.ToInt(id.表示用_サービス種類, False) <> c請求_基本.Get居宅To予防_サービス種類(Me.Optionサービス種類) Then
                            x一致 = False
                        End If
                    Else
                        ' The other layouts need a helper entry. A user whose three unit sums are
                        ' all 0 is still shown if medical data exists or the user burden is not 0.
                        ' For example, 0 units with a burden of 500 is shown, while 0 units, 0
                        ' burden and no medical data is hidden.
                        Dim u As c実績管理_一覧.c一覧_補助情報 = Nothing
                        If Me.m一覧_補助情報リスト.TryGetValue(id.利用者キャッシュデータ.PK_Key, u) = False Then
                            x一致 = False   '介護。実績なし
                        Else

                            '介護。
                            If u.利用単位数 = 0 AndAlso u.給付単位数 = 0 AndAlso u.自費単位数 = 0 Then  '特例的に表示目的 x 0単位の事業所も、対象の場合は、月単位情報_実績は作成される。
                                If u.Is医療データあり Then
                                    'OK 通す
                                Else

                                    '2017.01.XX 自費単位を金額に変える分
                                    If u.利用者負担額 = 0 Then
                                        x一致 = False
                                    End If

                                End If
                            End If
                        End If
                    End If
                End If


            End If
        End If

        Return x一致

    End Function

#Region "合計"
    ''' <summary>
    ''' Resets the six running totals before Renew表示用リストBy条件一致 adds them up again.
    ''' </summary>
    Private Sub clearTotal()
        Me.mTotal利用単位数 = 0
        Me.mTotal給付単位数 = 0
        Me.mTotal自費単位数 = 0
        Me.mTotal保険負担額 = 0
        Me.mTotal公費負担額 = 0
        Me.mTotal利用者負担額 = 0
    End Sub

    ''' <summary>
    ''' Adds one user's helper sums to the running totals.
    ''' </summary>
    Private Sub addTotal(ByVal ld As c実績管理_一覧.c一覧_補助情報)
        With ld
            Me.mTotal利用単位数 += .利用単位数
            Me.mTotal給付単位数 += .給付単位数
            Me.mTotal自費単位数 += .自費単位数
            Me.mTotal保険負担額 += .保険分負担額
            Me.mTotal公費負担額 += .公費分負担額
            Me.mTotal利用者負担額 += .利用者負担額
            '2020.04.xx 確認中
            Debug.Print("itiran," & .利用単位数)

        End With
    End Sub

    ''' <summary>
    ''' [補助情報]を信じて表示用リストを作り直す
    '''  [月単位情報_実績][単位数管理_実績] から　[補助情報]を作って信じる
    ''' </summary>
    Public Overrides Sub Renew表示用リストBy条件一致()
        ' Rebuilds the visible rows. It saves the month as the shared selection, resets the
        ' totals, rebuilds the helper sums and lets the base class rebuild 表示データリスト. It then
        ' applies the care/medical filter, the row indices and the service-provider figures, and
        ' writes the total labels.
        mFirstCare_共通情報.Selected実績一覧用_基準年月日 = Me.画面_基準年月

        Call Me.clearTotal()

        ' The helper dictionary is rebuilt before the base call, because Is条件_一致 and SetData1行分
        ' read it.
        Call make一覧_補助情報リスト()

        MyBase.Renew表示用リストBy条件一致()


        ' Under Is医療訪問看護, rows are filtered by their care/medical status against the toggle. 両方
        ' always stays. 介護のみ is dropped in medical-only mode and 医療のみ in care-only mode. 未定義 is
        ' always dropped.
        If m認証.Is医療訪問看護 Then
            Dim scope As System.Collections.Generic.List(Of c一覧表示_データクラス) = Me.表示データリスト
            Me.表示データリスト = New System.Collections.Generic.List(Of c一覧表示_データクラス)

            For Each wj As c一覧表示_データクラス In scope
                If en.介護と医療.両方 = wj.en介護と医療_利用者ステータス Then
                    'OK
                ElseIf en.介護と医療.介護のみ = wj.en介護と医療_利用者ステータス AndAlso 2 = m集計タイプ_介護と医療 Then  '介護実績のみ
                    Continue For
                ElseIf en.介護と医療.医療のみ = wj.en介護と医療_利用者ステータス AndAlso 1 = m集計タイプ_介護と医療 Then   '医療実績のみ
                    Continue For
                ElseIf en.介護と医療.未定義 = wj.en介護と医療_利用者ステータス Then
                    Continue For
                End If

                With wj
                    Dim ld As c実績管理_一覧.c一覧_補助情報 = Nothing
                    ' The amounts are replaced by the helper sums. A row whose three unit values
                    ' and three amounts add up to 0 is left out.
                    If Me.m一覧_補助情報リスト.TryGetValue(.内部キー_FK_利用者, ld) Then
                        .表示用_保険負担額 = ld.保険分負担額
                        .表示用_公費負担額 = ld.公費分負担額
                        .表示用_利用者負担額 = ld.利用者負担額
                    End If
                    If .表示用_利用単位数 + .表示用_給付単位数 + .表示用_自費単位数 + .表示用_保険負担額 + .表示用_公費負担額 + .表示用_利用者負担額 = 0 Then
                        '2015.12.xx  単位数も保険・公費も0だと表示不要としたい
                        Continue For
                    End If
                End With
                Me.表示データリスト.Add(wj)
            Next
        End If
        'それ以外は表で「単位数_優先入れ替え前」を表示するから
        For i行Index As Integer = 0 To Me.表示データリスト.Count - 1
            Dim wj As c一覧表示_データクラス = Me.表示データリスト(i行Index)

            ' Row indices are renumbered to match positions in 表示データリスト, because the row painters
            ' compare each row with the row at 行Index - 1.
            wj.行Index = i行Index
            ' In service-provider mode, outside the provider-by-user layout, the figures come from
            ' the helper sums and are added to the totals once per row. With the constructor's
            ' page mapping this is the by-user layout, which has one row per user.
            If fc.Isサービス提供モード Then
                If 実績一覧画面ID = en.実績一覧画面.事業者_利用者別 Then
                    'Gone

                Else
                    Dim ld As c実績管理_一覧.c一覧_補助情報 = Nothing
                    If Me.m一覧_補助情報リスト.TryGetValue(wj.内部キー_FK_利用者, ld) Then
                        ' Kind 99 rows show zero units but still show their amounts.
                        wj.表示用_利用単位数 = IIf(99 = fc.ToInt(wj.表示用_サービス種類, False), 0, ld.利用単位数)
                        wj.表示用_給付単位数 = IIf(99 = fc.ToInt(wj.表示用_サービス種類, False), 0, ld.給付単位数)
                        wj.表示用_自費単位数 = IIf(99 = fc.ToInt(wj.表示用_サービス種類, False), 0, ld.自費単位数)
                        wj.表示用_保険負担額 = ld.保険分負担額
                        wj.表示用_公費負担額 = ld.公費分負担額
                        wj.表示用_利用者負担額 = ld.利用者負担額

                        Me.addTotal(ld)

                    End If
                End If
            End If
        Next

        ' The labels exist only where クライアントForm assigned them. Units use "#,###,##0", so 1234567
        ' shows as 1,234,567. Amounts get a leading backslash, which Japanese fonts draw as a yen
        ' sign, and a negative total shows as empty.
        If mLblTotal利用単位数 IsNot Nothing Then
            Me.mLblTotal利用単位数.Text = Format(Me.mTotal利用単位数, "#,###,##0")
            Me.mLblTotal給付単位数.Text = Format(Me.mTotal給付単位数, "#,###,##0")
            Me.mLblTotal自費単位数.Text = Format(Me.mTotal自費単位数, "#,###,##0")
            Me.mLblTotal保険負担額.Text = IIf(0 <= Me.mTotal保険負担額, "\" & Format(Me.mTotal保険負担額, "##,###,##0"), "")
            Me.mLblTotal公費負担額.Text = IIf(0 <= Me.mTotal公費負担額, "\" & Format(Me.mTotal公費負担額, "##,###,##0"), "")
            Me.mLblTotal利用者負担額.Text = IIf(0 <= Me.mTotal利用者負担額, "\" & Format(Me.mTotal利用者負担額, "##,###,##0"), "")
        End If

    End Sub
#End Region

#Region "リスト_1件分表示"
    ''' <summary>
    ''' Builds a provider-by-user row: provider number and name, insured number, user, care level,
    ''' state, the 外 mark, 担当者, kind and three unit columns, plus the self-pay priority in 居宅支援
    ''' mode. The row key is the user key, a tab and the provider key.
    ''' </summary>
    Private Sub 一覧リスト_1行編集_事業所_利用者別(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        cd.内部キー = id.利用者キャッシュデータ.PK_Key & vbTab & id.内部キー_FK_事業者
        cd.表示テキスト情報 = New System.Collections.Generic.List(Of cComboData.ComboTextItem)
        Dim itemX As Integer = 4
        Dim 色_文字_灰色 As System.Drawing.Color
        Dim 色_文字_黒 As System.Drawing.Color = Color.Black
        Dim 色_文字 As System.Drawing.Color = 色_文字_黒
        ' Provider columns are greyed when the previous shown row has the same provider, so only
        ' the first row of each provider stands out. This relies on 行Index matching the row's
        ' position.
        If 0 < id.行Index Then
            If 表示データリスト(id.行Index - 1).内部キー_FK_事業者 = 表示データリスト(id.行Index).内部キー_FK_事業者 Then
                色_文字 = Color.LightGray
                '先行表示行と同じ_暗くする
            End If
        End If
        itemX += 0

        Call Create表示項目(cd, id.表示用_事業所番号, itemX, 色_文字, False, False, 9)   '項目_事業所番号
        itemX += 70

        Call Create表示項目(cd, fc.s文字関係.Mid_半角文字数指定(id.表示用_事業所名, 32, True), itemX, 色_文字, False, False, 9)   '項目_事業所名
        cd.IsChecked = id.表示用_実施チェック
        itemX += 210

        Call Create表示項目(cd, id.Dis被保険者番号, itemX, 色_文字_黒, False, False, 9)   '項目_被保険者番号
        色_文字_灰色 = 色_文字_黒
        ' User name and care level are drawn in red when the card or its number is missing, in the
        ' 予防 colour for 予防 users, and in black otherwise.
        If id.被保険者証データ Is Nothing OrElse id.被保険者証データ.HihoNo = "" Then
            色_文字_灰色 = Color.Red
        ElseIf id.Chk予防 Then
            色_文字_灰色 = PropIni.Get介護予防_文字色()
        End If


        itemX += 70
        Call Create表示項目(cd, fc.s文字関係.Mid_半角文字数指定(id.Dis利用者名, 13, False), itemX, 色_文字_灰色, False, False, 9)   '項目_利用者名

        itemX += 90
        Call Create表示項目(cd, id.Dis要介護度, itemX, 色_文字_灰色, False, False, 9)   '項目_要介護度

        ' State text: a blank state or another provider's card shows four spaces, 確定 shows as is,
        ' and any other state shows ----.
        Dim sプラン状態 As String = "確定"
        If "" = id.表示用_プラン状態 OrElse id.Is他事業所 Then
            sプラン状態 = "    "
        ElseIf sプラン状態 = id.表示用_プラン状態 Then
            'デフォルト表示
        Else
            sプラン状態 = "----"
        End If

        ' The X offsets around the state and 外 columns cancel out. Measured from the care-level
        ' column, the state sits at +55, 外 at +82 and 担当者 at +95.
        itemX += 60
        itemX -= 5
        '2014.07.22
        Call Create表示項目(cd, sプラン状態, itemX, 色_文字_黒, False, False, 9)

        itemX += 27

        '2019.02.06
        Dim c対象外 = 色_文字_黒
        ' Rows excluded from billing get 外 in dark red. Other rows get a space, so every row has
        ' the same number of text items.
        If id.表示用_請求対象外 Then
            c対象外 = System.Drawing.Color.FromArgb(192, 0, 0)
            Call Create表示項目(cd, "外", itemX, c対象外, False, False, 9)
        Else
            Call Create表示項目(cd, " ", itemX, c対象外, False, False, 9)
        End If

        itemX -= 27
        itemX += 5

        itemX += 35


        Call Create表示項目(cd, id.Dis担当者名, itemX, 色_文字_黒, False, False, 9)   '項目_担当者

        itemX += 97
        Call Create表示項目(cd, id.表示用_サービス種類, itemX, 色_文字_黒, False, False, 9)   '項目_サービス種類

        itemX += 30
        Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(Format(id.表示用_利用単位数, "##,##0"), 6, False), itemX, 色_文字_黒, False, False, 9)   '項目_実績単位数

        itemX += 60 '"合算:給付"
        Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(Format(id.表示用_給付単位数, "##,##0"), 6, False), itemX, 色_文字_黒, False, False, 9)

        itemX += 55 '"合算:超過"
        Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(Format(id.表示用_自費単位数, "##,##0"), 6, False), itemX, 色_文字_黒, False, False, 9)

        ' The priority column exists only in 居宅支援 mode. A value that isNullInt reports prints as
        ' blank.
        If fc.Is居宅支援モード Then
            itemX += 55
            Call Create表示項目(cd, IIf(isNullInt(id.表示用_自費優先), "", id.表示用_自費優先), itemX, 色_文字_黒, False, False, 9)

        End If
    End Sub

    ''' <summary>
    ''' Builds a user-by-provider row starting at X 290: state, 外 mark, 担当者, provider number and
    ''' name, kind, three unit columns and priority. When the previous row has the same user, the
    ''' texts the base class already added are greyed.
    ''' </summary>
    Private Sub 一覧リスト_1行編集_利用者_事業所別(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        '-------------------------------------------------------
        cd.内部キー = id.利用者キャッシュデータ.PK_Key & vbTab & id.内部キー_FK_事業者
        Dim itemX As Integer
        Dim 色_文字_黒 As System.Drawing.Color = Color.Black
        Dim 色_文字 As System.Drawing.Color = 色_文字_黒
        If 0 < id.行Index Then
            If 表示データリスト(id.行Index - 1).内部キー_FK_利用者 = 表示データリスト(id.行Index).内部キー_FK_利用者 Then
                色_文字 = Color.LightGray
                '先行表示行と同じ_暗くする
                For Index As Integer = 0 To cd.表示テキスト情報.Count - 1
                    ' Each text item is copied into a local, given the new colour and stored back
                    ' into the list, the pattern needed when the list elements are value types.
                    Dim tx As cComboData.ComboTextItem = cd.表示テキスト情報(Index)
                    Dim t As cComboData.ComboTextItem = Nothing
                    t.表示テキスト = tx.表示テキスト
                    t.表示位置 = tx.表示位置
                    t.表示色 = 色_文字
                    cd.表示テキスト情報(Index) = t

                Next
            End If
        End If


        itemX = 300

        Dim sプラン状態 As String = "確定"
        If "" = id.表示用_プラン状態 OrElse id.Is他事業所 Then
            sプラン状態 = "    "
        ElseIf sプラン状態 = id.表示用_プラン状態 Then
            'デフォルト表示
        Else
            sプラン状態 = "----"
        End If

        itemX -= 10
        Call Create表示項目(cd, sプラン状態, itemX, 色_文字, False, False, 9)
        itemX += 27


        Dim c対象外 = 色_文字_黒
        If id.表示用_請求対象外 Then
            c対象外 = System.Drawing.Color.FromArgb(192, 0, 0)
            Call Create表示項目(cd, "外", itemX, c対象外, False, False, 9)
        Else
            Call Create表示項目(cd, " ", itemX, c対象外, False, False, 9)
        End If
        itemX -= 27
        itemX += 10

        '----------------------------------------------------
        Dim s担当者 As String = id.Dis担当者名
        ' When the row has a 担当者 ID whose staff record has a surname, that surname replaces
        ' Dis担当者名.
        If "" <> id.一覧表示用_担当者ID Then
            Dim ud職員キャッシュ = mCashManager.Get職員情報(id.一覧表示用_担当者ID)
            If "" <> ud職員キャッシュ.Sei Then
                s担当者 = ud職員キャッシュ.Sei
            End If
        End If
        itemX += 35
        Call Create表示項目(cd, s担当者, itemX, 色_文字, False, False, 9)   '項目_担当者


        itemX += 62
        Call Create表示項目(cd, id.表示用_事業所番号, itemX, 色_文字_黒, False, False, 9)   '項目_事業所番号

        itemX += 65
        Call Create表示項目(cd, Mid(id.表示用_事業所名, 1, 12), itemX, 色_文字_黒, False, False, 9)   '項目_事業所名
        ' The row checkbox reflects the implementation check loaded for this row.
        cd.IsChecked = id.表示用_実施チェック

        itemX += 182
        Call Create表示項目(cd, id.表示用_サービス種類, itemX, 色_文字_黒, False, False, 9)   '項目_サービス種類

        itemX += 30
        Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(Format(id.表示用_利用単位数, "##,##0"), 6, False), itemX, 色_文字_黒, False, False, 9)   '項目_実績単位数

        itemX += 60 '"合算:給付"
        Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(Format(id.表示用_給付単位数, "##,##0"), 6, False), itemX, 色_文字_黒, False, False, 9)

        itemX += 55 '"合算:超過"
        Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(Format(id.表示用_自費単位数, "##,##0"), 6, False), itemX, 色_文字_黒, False, False, 9)

        itemX += 55 '"優先"
        Call Create表示項目(cd, IIf(isNullInt(id.表示用_自費優先), "", id.表示用_自費優先), itemX, 色_文字_黒, False, False, 9)


        Dim itemジャンプヘッダー左 As cComboData.ComboTextItem

    End Sub


    ''' <summary>
    ''' Builds a by-user row: state, 外 mark, then 担当者 or 支援事業所, update date, and planned units with
    ''' a comparison mark. From X 575 come the used, benefit and excess units and the three amounts.
    ''' The row key is the user key alone, matching Get選択済みキー情報 for this layout.
    ''' </summary>
    Private Sub 一覧リスト_1行編集_利用者別(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        '-------------------------------------------------------
        cd.内部キー = id.利用者キャッシュデータ.PK_Key
        Dim itemX As Integer

        Dim 色_文字 As System.Drawing.Color = Color.Black

        itemX = 300

        Dim sプラン状態 As String = "確定"
        If "" = id.表示用_プラン状態 OrElse id.Is他事業所 Then
            sプラン状態 = "    "
        ElseIf sプラン状態 = id.表示用_プラン状態 Then
            'デフォルト表示
        Else
            sプラン状態 = "----"
        End If
        itemX -= 10
        Call Create表示項目(cd, sプラン状態, itemX, 色_文字, False, False, 9)
        itemX += 27

        '2019.02.06
        Dim c対象外 = 色_文字
        If id.表示用_請求対象外 Then
            c対象外 = System.Drawing.Color.FromArgb(192, 0, 0)
            Call Create表示項目(cd, "外", itemX, c対象外, False, False, 9)
        Else
            Call Create表示項目(cd, " ", itemX, c対象外, False, False, 9)
        End If
        itemX -= 27

        Dim c請求表現 As Color = 色_文字
        itemX += 45

        If fc.Is居宅支援モード Then
            Dim s担当者 As String = id.Dis担当者名
            If "" <> id.一覧表示用_担当者ID Then
                Dim ud職員キャッシュ = mCashManager.Get職員情報(id.一覧表示用_担当者ID)
                If "" <> ud職員キャッシュ.Sei Then
                    s担当者 = ud職員キャッシュ.Sei
                End If
            End If
            Call Create表示項目(cd, s担当者, itemX, 色_文字, False, False, 9)   '項目_担当者

            itemX += 80
            Call Create表示項目(cd, fc.d日付関係.和暦MD(id.表示用_更新日時, False), itemX, 色_文字, False, False, 9)   '項目_更新日時
            itemX += 90
            ' The mark compares planned with used units and colours the used-units column. Planned
            ' 1,200 and used 1,000 gives ">" in green; planned 800 and used 1,000 gives "<" in
            ' red; equal values give "=".
            Dim s = "="
            If id.表示用_計画単位数 > id.表示用_利用単位数 Then
                s = ">"
                c請求表現 = System.Drawing.Color.FromArgb(0, 128, 0)
            ElseIf id.表示用_計画単位数 < id.表示用_利用単位数 Then
                s = "<"
                c請求表現 = System.Drawing.Color.FromArgb(192, 0, 0)
            End If
            Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(Format(id.表示用_計画単位数, "##,##0"), 6, False) & "  " & s, itemX, 色_文字, False, False, 9)   '項目_計画単位数

            itemX += 30
        Else


            ' Service-provider mode shows the 支援事業所 name from code 43, falling back to 46, cut to
            ' 10 characters.
            Dim x支援事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(id.表示用_FK_支援事業所)

            Dim s支援事業所 As String = x支援事業所.GetKobetuMeisyo(43)
            If "" = s支援事業所 Then
                s支援事業所 = x支援事業所.GetKobetuMeisyo(46)
            End If
            Call Create表示項目(cd, Mid(s支援事業所, 1, 10), itemX, 色_文字, False, False, 9)   '項目_支援事業所

            itemX += 130
            Call Create表示項目(cd, fc.d日付関係.和暦MD(id.表示用_更新日時, False), itemX, 色_文字, False, False, 9)   '項目_更新日時

            itemX += 55
            Dim s = "="
            If id.表示用_計画単位数 > id.表示用_利用単位数 Then
                s = ">"
                c請求表現 = System.Drawing.Color.FromArgb(0, 128, 0)
            ElseIf id.表示用_計画単位数 < id.表示用_利用単位数 Then
                s = "<"
                c請求表現 = System.Drawing.Color.FromArgb(192, 0, 0)
            End If
            Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(Format(id.表示用_計画単位数, "##,##0"), 6, False) & " " & s, itemX, 色_文字, False, False, 9)   '項目_計画単位数

        End If
        '----------------------------------------------------
        '実績単位数
        '----------------------------------------------------
        itemX = 575
        ' c請求表現 carries the colour chosen by the comparison above.
        Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(Format(id.表示用_利用単位数, "##,##0"), 6, False), itemX, c請求表現, False, False, 9)   '項目_実績単位数

        itemX += 60 '"合算:給付"
        Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(Format(id.表示用_給付単位数, "##,##0"), 6, False), itemX, 色_文字, False, False, 9)

        itemX += 58 '"合算:超過"
        Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(Format(id.表示用_自費単位数, "##,##0"), 6, False), itemX, 色_文字, False, False, 9)

        itemX += 55 '"合算:保険負担"
        ' Amounts get a backslash prefix and are padded to 8 half-width characters; unit columns
        ' are padded to 6.
        Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定("\" & Format(id.表示用_保険負担額, "###,##0"), 8, False), itemX, 色_文字, False, False, 9)

        itemX += 55 '"合算:公費負担"
        Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定("\" & Format(id.表示用_公費負担額, "###,##0"), 8, False), itemX, 色_文字, False, False, 9)

        itemX += 68 '"合算:利用者負担"
        Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定("\" & Format(id.表示用_利用者負担額, "###,##0"), 8, False), itemX, 色_文字, False, False, 9)

    End Sub

    ''' <summary>
    ''' リストに１行を表示する
    ''' </summary>
    Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        ' The base class draws its part first. Layout-specific columns are added only for rows
        ' with user cache data.
        MyBase.Display1行分(cd, id)

        If id.利用者キャッシュデータ Is Nothing Then
            'Class内で完結
        Else
            'リスト表示レイアウトに特化して作る
            If 実績一覧画面ID = en.実績一覧画面.利用者別一覧 Then
                Call 一覧リスト_1行編集_利用者別(cd, id)
            ElseIf 実績一覧画面ID = en.実績一覧画面.利用者_事業者別 Then
                Call 一覧リスト_1行編集_利用者_事業所別(cd, id)
            ElseIf 実績一覧画面ID = en.実績一覧画面.事業者_利用者別 Then
                Call 一覧リスト_1行編集_事業所_利用者別(cd, id)
            End If
        End If
    End Sub

    ''' <summary>
    ''' リストのチェックボックスをクリック時
    ''' </summary>
    Private Sub クライアントForm_一覧リストCheckBoxClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)

        ' Writes the checkbox state into 実績回収 of the unit record whose 更新キー the row carries, while
        ' holding the user lock. Indices outside the shown rows are ignored.
        If 0 <= Index AndAlso Index < 表示データリスト.Count Then

            Dim key As String = Me.表示データリスト(Index).内部キー_実績単位数TBL_更新キー
            Debug.Print("key=" & key)

            ' The lock is taken before the update. Success releases it with UnLockDB; any failure
            ' cancels it with CancelLockDB and logs the key.
            Dim Adox回収 As cAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

            '初期設定で失敗
            Dim isLockSuccess As Boolean = False
            Try
                With Adox回収
                    ' Single quotes in the key are doubled for the SQL literal, so A'B becomes
                    ' A''B. If no record matches, nothing is written, but the step still counts as
                    ' successful and the lock is released normally.
                    .GetRs_Update("T_実績管理_単位数管理", String.Format("[更新キー] = '{0}'", Replace(Me.表示データリスト(Index).内部キー_実績単位数TBL_更新キー, "'", "''")))
                    If Not Adox回収.EOF Then


                        '2017.04.xx 実行順位 1
                        .SetBoolean("実績回収", obj.IsChecked)

                        .Update()


                    End If
                End With
                isLockSuccess = True

            Catch ex As Exception
                PropLog.ErrCatchMsg = "単位数TBL の更新に失敗しました - " & ex.Message & vbCr & ex.StackTrace

            Finally
                If isLockSuccess Then
                    mLock.UnLockDB(Adox回収, "", Date.MinValue)
                Else
                    mLock.CancelLockDB(Adox回収)
                    PropLog.ExceptionLog("実績一覧のCheckBoxClick()：更新キー=" & key)
                End If
            End Try

        End If
    End Sub
#End Region

#Region "一覧_補助情報"
    ''' <summary>
    ''' Per-user sums and flags for the month, stored under the user key in m一覧_補助情報リスト.
    ''' </summary>
    Private Class c一覧_補助情報
        ''' <summary>
        ''' Set, in 居宅支援 mode, for users who have a record in the previous month.
        ''' </summary>
        Public Is前月分の実績データあり As Boolean
        Public 利用単位数 As Integer
        Public 給付単位数 As Integer
        Public 自費単位数 As Integer
        Public 保険分負担額 As Integer
        Public 公費分負担額 As Integer
        Public 利用者負担額 As Integer
        ''' <summary>
        ''' 担当者 code taken from the monthly record.
        ''' </summary>
        Public XXメイン_担当者ID As String
        ''' <summary>
        ''' Set when medical billing data counts under the current service-kind filter.
        ''' </summary>
        Public Is医療データあり As Boolean ' =False
    End Class
    ''' <summary>
    ''' 顧客データたちとaaaリストのKeyを一致させて対応づけることが必要
    ''' </summary>
    Dim m一覧_補助情報リスト As Generic.Dictionary(Of String, c一覧_補助情報)
    ''' <summary>
    ''' Rebuilds the helper dictionary. In 居宅支援 mode it first adds previous-month flags and current
    ''' 担当者 codes. It then adds entries for every current-month user, then per-user unit and amount
    ''' sums from the unit table (limited to the company's own providers in service-provider mode),
    ''' then medical billing amounts unless care-only mode is on.
    ''' </summary>
    Private Sub make一覧_補助情報リスト()
        m一覧_補助情報リスト = New Generic.Dictionary(Of String, c一覧_補助情報)
        Dim Adox As cAdo = fc.AdoObj_Seq
        Dim str前月データあり As String = ""
        Dim st能力はあるもの As String = ""
        '-----------------------------------------------------------------------------------------------------------------------------------------------

        If fc.Is居宅支援モード Then
            '-----------------------------------------------------------------------------------------------------------------------------------------------
            '[月単位情報_実績] 前月分
            '-----------------------------------------------------------------------------------------------------------------------------------------------
            str前月データあり = String.Format("[実績_対象年月] = '{0}'", fc.d日付関係.西暦YM_Int(fc.d日付関係.翌月または前月(Me.Option基準年月, -1)))
            '-----------------------------------------------------------------------------------------------------------------------------------------
            Adox.GetRs_SelectAll("T_実績管理_月単位情報", str前月データあり, "")
            '-----------------------------------------------------------------------------------------------------------------------------------------
            While Adox.EOF = False
                Dim p補助情報Key As String = Adox.GetString("FK_利用者")
                Dim p補助情報 = New c一覧_補助情報
                '-----------------------------------------------------------------------------------------------------------------------------------------
                If m一覧_補助情報リスト.TryGetValue(p補助情報Key, p補助情報) = False Then
                    ' The first record of each user creates its entry; later duplicates are
                    ' ignored.
                    p補助情報 = New c一覧_補助情報
                    With p補助情報
                        .Is前月分の実績データあり = True
                    End With
                    m一覧_補助情報リスト.Add(Adox.GetString("FK_利用者"), p補助情報)
                Else
                    'あり得ないがエラーにしない
                End If
                Adox.MoveNext()
            End While
            '-----------------------------------------------------------------------------------------------------------------------------------------
            For Each wi実績_月単位情報_居宅 As cAdo In New SelectAll("T_実績管理_月単位情報", String.Format("[実績_対象年月] = '{0}'", fc.d日付関係.西暦YM_Int(Me.Option基準年月)), "", Adox)

                ' Entries are created when missing and take the 担当者 code of the current month.
                Dim s介護補助情報Key As String = Adox.GetString("FK_利用者")
                Dim r介護補助情報 As c一覧_補助情報 = Nothing
                '-----------------------------------------------------------------------------------------------------------------------------------------
                If m一覧_補助情報リスト.TryGetValue(s介護補助情報Key, r介護補助情報) = False Then
                    r介護補助情報 = New c一覧_補助情報
                    m一覧_補助情報リスト.Add(s介護補助情報Key, r介護補助情報)
                End If
                With r介護補助情報
                    .XXメイン_担当者ID = wi実績_月単位情報_居宅.GetString("ケアプラン_担当者コード")
                End With
                '-----------------------------------------------------------------------------------------------------------------------------------------
            Next
            ' In 居宅支援 mode the method stops here when the toggle and the 無効 checkbox match their
            ' saved states. The entries then keep zero sums.
            If (Me.mPre集計タイプ選択状態_介護と医療 = Me.m集計タイプ_介護と医療) AndAlso Me.mPre状態_有効無効 = Me.m画面_無効Check.Checked Then

                Return
            End If
        End If

        '-----------------------------------------------------------------------------------------------------------------------------------------
        If 実績一覧画面ID <> en.実績一覧画面.利用者別一覧 Then
        End If
        ' Current-month records add entries, with their 担当者 code, for users not yet present.
        ' Existing entries keep their own code.
        str前月データあり = String.Format("[実績_対象年月] = '{0}'", fc.d日付関係.西暦YM_Int(Me.Option基準年月))
        '-----------------------------------------------------------------------------------------------------------------------------------------
        Adox.GetRs_SelectAll("T_実績管理_月単位情報", str前月データあり, "")
        '-----------------------------------------------------------------------------------------------------------------------------------------
        While Adox.EOF = False
            Dim p補助情報Key As String = Adox.GetString("FK_利用者")
            Dim p補助情報 = New c一覧_補助情報
            '-----------------------------------------------------------------------------------------------------------------------------------------
            If m一覧_補助情報リスト.TryGetValue(p補助情報Key, p補助情報) = False Then
                p補助情報 = New c一覧_補助情報
                p補助情報.XXメイン_担当者ID = Adox.GetString("ケアプラン_担当者コード")
                m一覧_補助情報リスト.Add(Adox.GetString("FK_利用者"), p補助情報)
            Else
                'あり得ないがエラーにしない
            End If
            Adox.MoveNext()
        End While

        ' b全種類 stays True unless a service kind is selected, and b予防含む is set only when kind 13 is
        ' selected. Both decide further down whether medical data counts.
        Dim b全種類 = True
        Dim b予防含む = False
        With Me.クライアントForm
            If fc.Isサービス提供モード Then
                ' A selected kind starts the filter with two pairs, the kind and its 予防
                ' counterpart, each tied to the company's own provider for that kind.
                If 0 < Me.Optionサービス種類 Then

                    st能力はあるもの &=
                        String.Format("(SubString([サービス種類コード], 1, 2) = '{0}' And [FK_サービス提供事業所番号] = '{1}')" _
                                      & " Or (SubString([サービス種類コード], 1, 2) = '{2}' And [FK_サービス提供事業所番号] = '{3}')" _
                                      , Me.Optionサービス種類, mCashManager.認証適用後のサービス種類別自社FK_事業所List(Me.Optionサービス種類) _
                                                                            , c請求_基本.Get居宅To予防_サービス種類(Me.Optionサービス種類), mCashManager.認証適用後のサービス種類別自社FK_事業所List(c請求_基本.Get居宅To予防_サービス種類(Me.Optionサービス種類)))
                    b全種類 = False
                    If 13 = Me.Optionサービス種類 Then
                        b予防含む = True
                    End If
                End If


                ' Adds one pair for each kind from 11 to 98 that has a company provider, skipping
                ' 43 and 46. When a kind is selected, only that kind is added again. Each pair
                ' reads "first two characters of the kind code equal the kind and provider equals
                ' the own provider", and pairs are joined with Or.
                For サービス種類 As Integer = 11 To 98
                    If 43 = サービス種類 OrElse 46 = サービス種類 Then
                        Continue For
                    End If
                    If "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(サービス種類) Then
                        '他社
                        Continue For
                    End If
                    If b全種類 OrElse サービス種類 = Me.Optionサービス種類 Then
                        Dim waz As String = String.Format("(SubString([サービス種類コード], 1, 2) = '{0}' And [FK_サービス提供事業所番号] = '{1}')" _
                                                & " Or (SubString([サービス種類コード], 1, 2) = '{2}' And [FK_サービス提供事業所番号] = '{3}')" _
                                             , サービス種類, mCashManager.認証適用後のサービス種類別自社FK_事業所List(サービス種類) _
                                             , c請求_基本.Get居宅To予防_サービス種類(サービス種類), mCashManager.認証適用後のサービス種類別自社FK_事業所List(c請求_基本.Get居宅To予防_サービス種類(サービス種類)))
                        st能力はあるもの = fc.s文字関係.connect文字列(st能力はあるもの, waz, " Or ")
                    End If
                Next
                ' Under Is小規模多機能版_認証済み, kind 77 is added when Is複合型サービス版_認証済み also holds;
                ' otherwise kind 73 and its 予防 counterpart are added.
                If fc.Is小規模多機能版_認証済み Then

                    If fc.Is複合型サービス版_認証済み Then
                        st能力はあるもの &= String.Format(" Or (SubString([サービス種類コード], 1, 2) = '{0}' And [FK_サービス提供事業所番号] = '{1}')" _
                                             , 77, mCashManager.認証適用後のサービス種類別自社FK_事業所List(77))
                    Else
                        st能力はあるもの &= String.Format(" Or (SubString([サービス種類コード], 1, 2) = '{0}' And [FK_サービス提供事業所番号] = '{1}')" _
                             & " Or (SubString([サービス種類コード], 1, 2) = '{2}' And [FK_サービス提供事業所番号] = '{3}')" _
                          , 73, mCashManager.認証適用後のサービス種類別自社FK_事業所List(73) _
                          , c請求_基本.Get居宅To予防_サービス種類(73), mCashManager.認証適用後のサービス種類別自社FK_事業所List(c請求_基本.Get居宅To予防_サービス種類(73)))
                    End If

                End If

            End If
        End With

        ' An empty filter, as in 居宅支援 mode, adds no condition, so every provider counts.
        If "" <> st能力はあるもの Then
            st能力はあるもの = String.Concat(" And (", st能力はあるもの, ")")
        End If

        '-----------------------------------------------------------------------------------------------------------------------------------------
        Dim Sql実績単位数_総合計 As String = "Select [FK_利用者], Sum([訪通_当月単位数]) As [利用単位数], Sum([訪通_保険対象_当月単位数]) As [給付単位数], Sum([自費分振分け単位数]) As [自費単位数], Sum([訪通_保険負担分_金額]) As [保険分負担額], Sum([訪通_公費負担分_金額]) As [公費分負担額], Sum([訪通_利用者負担分_金額]) As [利用者負担額] From [{0}] {1} [年月] = '{2}' {3} Group By [FK_利用者]"
        '-----------------------------------------------------------------------------------------------------------------------------------------
        '[単位数管理_実績]
        '-----------------------------------------------------------------------------------------------------------------------------------------
        str前月データあり = String.Format(Sql実績単位数_総合計, "T_実績管理_単位数管理", AdoMakeSqlWhere("", False), fc.d日付関係.西暦YM_Int(Me.Option基準年月), st能力はあるもの)
        '-----------------------------------------------------------------------------------------------------------------------------------------
        Adox.GetRs(str前月データあり)
        ' Per-user sums for the month fill only users already in the dictionary. Medical-only mode
        ' under Is医療訪問看護 writes zeros instead.
        While Adox.EOF = False
            Dim 補助情報Key As String = Adox.GetString("FK_利用者")  ' 約束 医療しか使わない利用者 の サービス種類 は 99 "0"
            If "KY000033" = 補助情報Key Then
                str前月データあり = str前月データあり
            End If
            Dim r補助情報 As c一覧_補助情報 = Nothing
            If m一覧_補助情報リスト.TryGetValue(補助情報Key, r補助情報) Then
                If m認証.Is医療訪問看護 AndAlso 2 = m集計タイプ_介護と医療 Then
                    r補助情報.利用単位数 = 0
                    r補助情報.給付単位数 = 0
                    r補助情報.自費単位数 = 0
                    r補助情報.保険分負担額 = 0
                    r補助情報.公費分負担額 = 0
                    r補助情報.利用者負担額 = 0
                Else
                    r補助情報.利用単位数 = Null2Int(Adox.GetInt("利用単位数"))
                    r補助情報.給付単位数 = Null2Int(Adox.GetInt("給付単位数"))
                    r補助情報.自費単位数 = Null2Int(Adox.GetInt("自費単位数"))
                    r補助情報.保険分負担額 = Null2Int(Adox.GetInt("保険分負担額"))
                    r補助情報.公費分負担額 = Null2Int(Adox.GetInt("公費分負担額"))
                    r補助情報.利用者負担額 = Null2Int(Adox.GetInt("利用者負担額"))
                End If
            End If
            Adox.MoveNext()
        End While
        '-----------------------------------------------------------------------------------------------------------------------------------------
        If m認証.Is医療訪問看護 AndAlso 1 = m集計タイプ_介護と医療 Then
            '介護のみ
            '何もしない
        Else
            '-----------------------------------------------------------------------------------------------------------------------------------------
            '[T_請求_月単位情報_医療]
            '-----------------------------------------------------------------------------------------------------------------------------------------
            str前月データあり = String.Format("[対象年月] = '{0}'", fc.d日付関係.西暦YM_Int(Me.Option基準年月))
            '-----------------------------------------------------------------------------------------------------------------------------------------
            Adox.GetRs_SelectAll(c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.実績), str前月データあり, "")
            '-----------------------------------------------------------------------------------------------------------------------------------------
            While Adox.EOF = False
                ' Medical billing amounts are added to the entry's insurance, public-expense and
                ' user amounts.
                Dim 補助情報Key As String = Adox.GetString("FK_利用者")
                Dim r補助情報 As c一覧_補助情報 = Nothing
                If m一覧_補助情報リスト.TryGetValue(補助情報Key, r補助情報) Then
                    r補助情報.Is医療データあり = True
                    r補助情報.保険分負担額 += Null2Int(Adox.GetInt("保険給付額"))
                    r補助情報.公費分負担額 += Null2Int(Adox.GetInt("公費請求額"))
                    r補助情報.利用者負担額 += Null2Int(Adox.GetInt("利用者負担額"))
                    ' The medical flag ends True only when no kind filter is set or kind 13 is
                    ' selected; the assignment a few lines above is overwritten here.
                    If b全種類 OrElse b予防含む Then
                        r補助情報.Is医療データあり = True
                    Else
                        r補助情報.Is医療データあり = False
                    End If
                End If
                Adox.MoveNext()
            End While
        End If
        '-----------------------------------------------------------------------------------------------------------------------------------------
        Adox = Nothing

    End Sub


#End Region

    ''' <summary>
    ''' 選択されている Key:"FK_利用者 [...\tFK_事業所] を返す
    ''' </summary>
    Public Overrides Function Get選択済みキー情報() As String
        ' The by-user layout returns only the selected user key. The other layouts return the user
        ' key, a tab and the provider key.
        If 実績一覧画面ID = en.実績一覧画面.利用者別一覧 Then
            Return mFirstCare_共通情報.Selected利用者Key
        Else
            Return mFirstCare_共通情報.Selected利用者Key & vbTab & mFirstCare_共通情報.Selected事業所Key
        End If
    End Function

    '現在のタブについて、印刷処理を呼び出す
    Private Sub クライアントForm_btn印刷Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InvokePrintData()
    End Sub

    ''' <summary>
    ''' Prints the list for the current layout and always returns True.
    ''' </summary>
    Public Overrides Function InvokePrintData() As Boolean
        If 実績一覧画面ID = en.実績一覧画面.利用者別一覧 Then
            print利用者別一覧()
        ElseIf 実績一覧画面ID = en.実績一覧画面.利用者_事業者別 Then
            print利用者_事業者別一覧()
        ElseIf 実績一覧画面ID = en.実績一覧画面.事業者_利用者別 Then
            print事業者_利用者別一覧()
        End If

        Return True
    End Function
#Region "実績一覧表_print"
    ''' <summary>
    ''' Pages 表示データリスト into m印刷処理.PrintDataListOfList at 31 rows per page and opens a landscape
    ''' preview. Each page gets a header, 31 detail rows (blank rows fill the last page), a bold
    ''' frame around the rows and a footer.
    ''' </summary>
    Private Sub print利用者別一覧()

        Dim pdList As New System.Collections.Generic.List(Of c印刷_Cell)()
        m印刷処理.PrintDataListOfList = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell))()

        Dim ITEM数 As Integer = 31
        Dim itemPrintMaxWidth As Integer = 2760
        Dim itemPageMax As Integer
        Dim itemNo As Integer = 0
        Dim pageTop As Integer = 0

        Dim iDataList_一覧表示_データリスト As System.Collections.Generic.List(Of c一覧表示_データクラス) = Me.表示データリスト
        Dim tempCell_利用者_1Field As c印刷_Cell = Nothing
        Dim tempCell_被保険者番号_1Field As c印刷_Cell = Nothing
        Dim tempCell_申請区分_1Field As c印刷_Cell = Nothing
        Dim tempCell_要介護度_1Field As c印刷_Cell = Nothing
        Dim tempCell_担当者_1Field As c印刷_Cell = Nothing
        Dim tempCell_状態_1Field As c印刷_Cell = Nothing
        Dim tempCell_更新日時_1Field As c印刷_Cell = Nothing
        Dim tempCell_単位数_居宅_1Field As c印刷_Cell = Nothing
        Dim tempCell_単位数_1Field As c印刷_Cell = Nothing
        Dim tempCell_給付単位数_1Field As c印刷_Cell = Nothing
        Dim tempCell_自費単位数_1Field As c印刷_Cell = Nothing
        Dim tempCell_保険負担_1Field As c印刷_Cell = Nothing
        Dim tempCell_公費負担_1Field As c印刷_Cell = Nothing
        Dim tempCell_利用者負担_1Field As c印刷_Cell = Nothing

        ' Ceiling division: 31 rows give 1 page, 32 and 62 rows give 2 pages, and an empty list
        ' gives 0 pages.
        itemPageMax = Fix((iDataList_一覧表示_データリスト.Count + ITEM数 - 1) / ITEM数)
        For PageLoop = 0 To itemPageMax - 1
            ' The header returns the column cells through ByRef parameters, and the detail rows
            ' copy positions and widths from them. pageTop ends just below the header row.
            Call print利用者別一覧Header(pdList, itemPrintMaxWidth, pageTop _
                        , tempCell_利用者_1Field _
                        , tempCell_被保険者番号_1Field _
                        , tempCell_申請区分_1Field _
                        , tempCell_要介護度_1Field _
                        , tempCell_状態_1Field _
                        , tempCell_担当者_1Field _
                        , tempCell_更新日時_1Field _
                        , tempCell_単位数_居宅_1Field _
                        , tempCell_単位数_1Field _
                        , tempCell_給付単位数_1Field _
                        , tempCell_自費単位数_1Field _
                        , tempCell_保険負担_1Field _
                        , tempCell_公費負担_1Field _
                        , tempCell_利用者負担_1Field)
            Dim pageTopFirst = pageTop
            For pageRowLoop = 0 To ITEM数 - 1
                ' Past the last data row, blank rows are drawn with Nothing so every page keeps
                ' the full grid.
                If itemNo < iDataList_一覧表示_データリスト.Count Then
                    Call print利用者別一覧Detail(pdList, itemPrintMaxWidth, iDataList_一覧表示_データリスト(itemNo) _
                                                , pageTop, pageRowLoop Mod 2 = 1 _
                                                , tempCell_利用者_1Field _
                                                , tempCell_被保険者番号_1Field _
                                                , tempCell_申請区分_1Field _
                                                , tempCell_要介護度_1Field _
                                                , tempCell_状態_1Field _
                                                , tempCell_担当者_1Field _
                                                , tempCell_更新日時_1Field _
                                                , tempCell_単位数_居宅_1Field _
                                                , tempCell_単位数_1Field _
                                                , tempCell_給付単位数_1Field _
                                                , tempCell_自費単位数_1Field _
                                                , tempCell_保険負担_1Field _
                                                , tempCell_公費負担_1Field _
                                                , tempCell_利用者負担_1Field)
                    itemNo += 1
                Else

                    Call print利用者別一覧Detail(pdList, itemPrintMaxWidth, Nothing _
                                                , pageTop, pageRowLoop Mod 2 = 1 _
                                                , tempCell_利用者_1Field _
                                                , tempCell_被保険者番号_1Field _
                                                , tempCell_申請区分_1Field _
                                                , tempCell_要介護度_1Field _
                                                , tempCell_状態_1Field _
                                                , tempCell_担当者_1Field _
                                                , tempCell_更新日時_1Field _
                                                , tempCell_単位数_居宅_1Field _
                                                , tempCell_単位数_1Field _
                                                , tempCell_給付単位数_1Field _
                                                , tempCell_自費単位数_1Field _
                                                , tempCell_保険負担_1Field _
                                                , tempCell_公費負担_1Field _
                                                , tempCell_利用者負担_1Field)
                End If
            Next
            ' A bold frame from the first column's left edge to the last column's right edge,
            ' covering this page's detail rows.
            pdList.Add(New c印刷_Cell)
            With pdList(pdList.Count - 1)

                .FrameBold = c印刷_Cell.FrameBoldParam.Bold   '囲み
                .left = tempCell_利用者_1Field.left
                .width = tempCell_利用者負担_1Field.left + tempCell_利用者負担_1Field.width - tempCell_利用者_1Field.left
                .top = pageTopFirst
                .height = pageTop - pageTopFirst

            End With
            ' The footer receives the page number and page count, so only the last page prints the
            ' row count and totals.
            Call print利用者別一覧Footer(pdList, itemPrintMaxWidth, pageTop _
                                            , PageLoop + 1, itemPageMax _
                                            , tempCell_単位数_1Field _
                                            , tempCell_給付単位数_1Field _
                                            , tempCell_自費単位数_1Field _
                                            , tempCell_保険負担_1Field _
                                            , tempCell_公費負担_1Field _
                                            , tempCell_利用者負担_1Field)
            ' Each page is its own cell list, and a new list is started for the next page.
            m印刷処理.PrintDataListOfList.Add(pdList)

            pdList = New System.Collections.Generic.List(Of c印刷_Cell)()

        Next 'Page
        Dim dlgPrint As New c印刷プレビュー(en.印刷_方向.よこ, "実績作成状況一覧表(利用者別)")
        dlgPrint.Show(0, m印刷処理.PrintDataListOfList.Count - 1)

    End Sub

    ''' <summary>
    ''' Adds the title, month, 担当 or 支援事業所 filter, the service kind in service-provider mode, the
    ''' print date and the column header row. It returns each column cell through the ByRef
    ''' parameters and sets oTop to the bottom of the header row; because the title's top is fixed,
    ''' every page starts at the same height.
    ''' </summary>
    Private Sub print利用者別一覧Header(ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell) _
                                     , ByVal printWidth As Integer _
                                     , ByRef oTop As Integer _
                                     , ByRef oCellName As c印刷_Cell _
                                     , ByRef oCellHiho As c印刷_Cell _
                                     , ByRef oCellSinsei As c印刷_Cell _
                                     , ByRef oCellYokaigodo As c印刷_Cell _
                                     , ByRef oCellJotai As c印刷_Cell _
                                     , ByRef oCellTanto As c印刷_Cell _
                                     , ByRef oCellKosin As c印刷_Cell _
                                     , ByRef oCellKeikakuTanniSu As c印刷_Cell _
                                     , ByRef oCellRiyoTanniSu As c印刷_Cell _
                                     , ByRef oCellKyufuTanniSu As c印刷_Cell _
                                     , ByRef oCellJihiTanniSu As c印刷_Cell _
                                     , ByRef oCellHokenFutan As c印刷_Cell _
                                     , ByRef oCellKohiFutan As c印刷_Cell _
                                     , ByRef oCellRiyosyaFutan As c印刷_Cell)
        Dim oCell As c印刷_Cell = Nothing

        oCell = New c印刷_Cell
        pdList.Add(oCell)
        With oCell
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 16
            .FontBold = True

            '-------------------------------
            .top = 10
            .height = 80
            .width = printWidth
            '------------------
            .Text1 = "実績作成状況一覧表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ

        End With

        '-------------------------------------------------
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With oCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .FontBold = True
            '------------------------------------
            .Text1 = fc.d日付関係.和暦YM(Me.Option基準年月, False) & "分"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ

        End With

        '-------------------------------------------------
        Dim oCell_c As c印刷_Cell = oCell
        ' Copies made at the same position reuse the title's box, and alignment keeps their texts
        ' apart within it.
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With oCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            '-------------------------------------------------------------------------
            .left += 450
            ' 居宅支援 mode prints the 担当者 filter, or all staff when it is empty. Service-provider
            ' mode prints the 支援事業所 filter, moved 100 further left.
            Dim str作成者名 As String = "(全員) "
            If fc.Is居宅支援モード Then
                If "" <> Me.Option担当者 Then
                    str作成者名 = mCashManager.Get職員情報(Me.Option担当者).氏名 & " "
                End If
                .Text1 = "担当：" & str作成者名

            Else
                .left -= 100
                str作成者名 = "(全支援事業所)"
                If "" <> Me.Option支援事業者 Then
                    str作成者名 = fc.s文字関係.Mid_半角文字数指定(mCashManager.Get_サービス事業所情報_PK_Key(Me.Option支援事業者).GetKobetuMeisyo(43), 30, True)
                End If
                .Text1 = "支援事業所：" & str作成者名

            End If
            '------------------
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
        End With

        '-------------------------------------------------
        If fc.Is居宅支援モード = False Then
            oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With oCell
                '-----------------------------------
                .left = 1700
                '------------------
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                Dim sサービス種類名称 As String = "(全サービス種類)"
                ' The service-kind name comes from the form's service-kind button; a value of 0 or
                ' less means all kinds.
                If 0 < 画面_Myサービス種類Button._選択済み_サービス種類 Then
                    sサービス種類名称 = c請求_基本.Getサービス種類名称(画面_Myサービス種類Button._選択済み_サービス種類, en.Getサービス種類名称_オプション.短縮名)
                End If
                .Text1 = "サービス種類：" & sサービス種類名称

            End With
        End If

        '-------------------------------------------------
        oCell = oCell.CellCopy(oCell_c, pdList, en.印刷セル_コピー方向.同位置, 1)
        With oCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            '------------------------------------
            .Text1 = fc.d日付関係.和暦YMD(fc.d日付関係.当日, False) & " 印刷"
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ


        End With
        ' Later cells copy from the date cell, so the column header row starts from its box.
        oCell_c = oCell

        '-------------------------------------------------
        oCell = oCell.CellCopy(oCell_c, pdList, en.印刷セル_コピー方向.同位置, 1)
        With oCell
            .NoFrame = False
            .FontBold = False
            .left = 0
            ' The column header row sits directly under the title box and is 50 high.
            .top += .height
            .height = 50
            .width = 300
            .Text1 = "利用者名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            oCellName = oCell
        End With

        '-------------------------------------------------
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 360
            .Text1 = "保・被保険者番号"
            oCellHiho = oCell
        End With

        '-------------------------------------------------
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 180
            .Text1 = "申請区分"
            oCellSinsei = oCell

        End With
        '-------------------------------------------------
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 180
            .Text1 = "要介護度"
            oCellYokaigodo = oCell
        End With

        '-------------------------------------------------
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 140
            .Text1 = "状態"
            oCellJotai = oCell
        End With

        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            If fc.Is居宅支援モード Then
                .width = 170
                .Text1 = "担当者"
            Else
                .width = 370
                .Text1 = "支援事業所"
            End If
            oCellTanto = oCell
        End With

        ' The update-time column exists only in 居宅支援 mode. In service-provider mode oCellKosin
        ' stays Nothing, and the detail rows skip that column.
        If fc.Is居宅支援モード Then
            oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
            With oCell
                .width = 200
                .Text1 = "更新日時"
                oCellKosin = oCell
            End With
        End If

        ' A single 320-wide cell holds both planned and used units.
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 320
            .Text1 = " 予定分 : 実績分 "
            oCellRiyoTanniSu = oCell
        End With

        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 160
            .Text1 = "国保請求"
            oCellKyufuTanniSu = oCell
        End With

        ' Cells without an explicit width keep the width of the cell they were copied from: 超過分 is
        ' 160 wide, and 公費負担 and 利用者負担 are 200.
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .Text1 = "超過分"
            oCellJihiTanniSu = oCell
        End With

        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 200
            .Text1 = "保険負担"
            oCellHokenFutan = oCell
        End With

        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .Text1 = "公費負担"

            oCellKohiFutan = oCell
        End With

        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .Text1 = "利用者負担"

            oCellRiyosyaFutan = oCell
        End With


        '------------------------------------------------------------------
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' A bold frame around the whole column header row.
        With oCell
            .left = oCellName.left
            .width = oCellRiyosyaFutan.left + oCellRiyosyaFutan.width - .left
            .FrameBold = c印刷_Cell.FrameBoldParam.Bold   '囲み
            oTop = .top + .height
        End With
    End Sub

    ''' <summary>
    ''' Draws one row below oTop by copying each header cell downward and filling it from
    ''' personData. When personData is Nothing the cells are drawn empty. oTop then moves to the
    ''' row's bottom.
    ''' </summary>
    Private Sub print利用者別一覧Detail(ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell) _
                                     , ByVal printWidth As Integer _
                                     , ByVal personData As c一覧表示_データクラス _
                                     , ByRef oTop As Integer _
                                     , ByVal isBackColor As Boolean _
                                     , ByRef oCellName As c印刷_Cell _
                                     , ByRef oCellHiho As c印刷_Cell _
                                     , ByRef oCellSinsei As c印刷_Cell _
                                     , ByRef oCellYokaigodo As c印刷_Cell _
                                     , ByRef oCellJotai As c印刷_Cell _
                                     , ByRef oCellTanto As c印刷_Cell _
                                     , ByRef oCellKosin As c印刷_Cell _
                                     , ByRef oCellKeikakuTanniSu As c印刷_Cell _
                                     , ByRef oCellRiyoTanniSu As c印刷_Cell _
                                     , ByRef oCellKyufuTanniSu As c印刷_Cell _
                                     , ByRef oCellJihiTanniSu As c印刷_Cell _
                                     , ByRef oCellHokenFutan As c印刷_Cell _
                                     , ByRef oCellKohiFutan As c印刷_Cell _
                                     , ByRef oCellRiyosyaFutan As c印刷_Cell)
        Dim BackLightGray_かすんだ黄色 As System.Drawing.Color = System.Drawing.Color.FromArgb(212, 212, 212)
        Dim oCell As c印刷_Cell = Nothing

        oCell = oCellName.CellCopy(oCellName, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If personData IsNot Nothing Then
                .Text1 = fc.s文字関係.Mid_半角文字数指定(personData.利用者キャッシュデータ.simei, 15, False)
            End If
        End With
        oCell = oCell.CellCopy(oCellHiho, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            If personData IsNot Nothing Then
                .Text1 = personData.被保険者証データ.HokensyaNo & "・" & personData.被保険者証データ.HihoNo
            End If

        End With
        oCell = oCell.CellCopy(oCellSinsei, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            If personData IsNot Nothing Then
                Dim sinseiText As String = ""
                Dim sinseiColor As Color = Color.White
                Edit申請区分(personData.表示用_申請区分, sinseiText, sinseiColor)
                .Text1 = sinseiText
                ' 申請区分 cells are shaded unless the text contains 認定.
                If 0 = InStr(sinseiText, "認定") Then
                    .BackColor = BackLightGray_かすんだ黄色
                End If
            End If
        End With
        oCell = oCell.CellCopy(oCellYokaigodo, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            If personData IsNot Nothing Then
                .Text1 = personData.要介護度
            End If
        End With
        ' State column: 暫定 prints ---- on grey, and billing-excluded rows get 外 and grey. In
        ' service-provider mode another provider's card prints blank.
        oCell = oCell.CellCopy(oCellJotai, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            If personData IsNot Nothing Then
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                .Text1 = personData.表示用_プラン状態
                If fc.Is居宅支援モード Then
                    If "暫定" = .Text1 Then
                        .Text1 = "----"
                        .BackColor = BackLightGray_かすんだ黄色
                    Else
                        .Text1 = "" & .Text1
                    End If
                    If personData.表示用_請求対象外 Then
                        .Text1 = .Text1 & " 外"
                        .BackColor = BackLightGray_かすんだ黄色
                    End If
                Else
                    If personData.被保険者証データ.IsTajigyosyo Then
                        .Text1 = "　　"
                    ElseIf "暫定" = .Text1 Then
                        .Text1 = "----"
                        .BackColor = BackLightGray_かすんだ黄色
                    Else
                        .Text1 = "" & .Text1
                    End If
                    If personData.表示用_請求対象外 Then
                        .Text1 = .Text1 & " 外"
                        .BackColor = BackLightGray_かすんだ黄色
                    End If
                End If

            End If

        End With
        ' Shows the 担当者 surname in 居宅支援 mode and otherwise the 支援事業所 name cut to 20 half-width
        ' characters.
        oCell = oCell.CellCopy(oCellTanto, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If personData IsNot Nothing Then


                If fc.Is居宅支援モード Then
                    .Text1 = mCashManager.Get職員情報(personData.一覧表示用_担当者ID).Sei

                Else
                    .Text1 = fc.s文字関係.Mid_半角文字数指定(mCashManager.Get_サービス事業所情報_PK_Key(personData.表示用_FK_支援事業所).GetKobetuMeisyo(43), 20, False)


                End If
            End If
        End With
        If fc.Is居宅支援モード Then
            oCell = oCell.CellCopy(oCellKosin, pdList, en.印刷セル_コピー方向.下, 1)
            With oCell
                .top = oTop
                If personData IsNot Nothing Then
                    .Text1 = fc.d日付関係.__和暦MD_MyDate内部用(personData.表示用_更新日時, "", True)
                End If
            End With
        End If

        ' Planned units left-aligned, the comparison mark centred and used units right-aligned,
        ' written into cells at the same position.
        oCell = oCell.CellCopy(oCellRiyoTanniSu, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            If personData IsNot Nothing Then
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' Right over six spaces keeps 7 characters, so 1,200 becomes "  1,200". Format
                ' "###,###" turns 0 into an empty string.
                .Text1 = Right("      " & Format(personData.表示用_計画単位数, "###,###"), 7)
            End If
        End With
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With oCell
            .NoFrame = True
            '------------------------------
            If personData IsNot Nothing Then
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                If personData.表示用_計画単位数 > personData.表示用_利用単位数 Then
                    .Text1 &= "> "
                ElseIf personData.表示用_計画単位数 < personData.表示用_利用単位数 Then
                    .Text1 &= "< "
                Else
                    .Text1 &= "= "
                End If
            End If
        End With
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With oCell
            '------------------------------
            If personData IsNot Nothing Then
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 &= Format(personData.表示用_利用単位数, "###,###") & " "
            End If

        End With
        oCell = oCell.CellCopy(oCellKyufuTanniSu, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            If personData IsNot Nothing Then
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = Format(personData.表示用_給付単位数, "###,###") & " "
            End If
        End With
        oCell = oCell.CellCopy(oCellJihiTanniSu, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            If personData IsNot Nothing Then
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = Format(personData.表示用_自費単位数, "###,###") & " "
            End If
        End With
        oCell = oCell.CellCopy(oCellHokenFutan, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            If personData IsNot Nothing Then
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                ' Amounts are printed only when they are greater than 0.
                If 0 < personData.表示用_保険負担額 Then
                    .Text1 = "\" & Format(personData.表示用_保険負担額, "###,###") & " "
                End If
            End If
        End With
        oCell = oCell.CellCopy(oCellKohiFutan, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            If personData IsNot Nothing Then
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                If 0 < personData.表示用_公費負担額 Then _
                    .Text1 = "\" & Format(personData.表示用_公費負担額, "###,###") & " "

            End If
        End With
        oCell = oCell.CellCopy(oCellRiyosyaFutan, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            If personData IsNot Nothing Then
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                If 0 < personData.表示用_利用者負担額 Then _
                    .Text1 = "\" & Format(personData.表示用_利用者負担額, "###,###") & " "

            End If
        End With
        oTop = oCell.top + oCell.height
    End Sub

    ''' <summary>
    ''' Prints the page number 80 below the rows. The last page also gets the row count and, in
    ''' service-provider mode, a totals row under the unit and amount columns.
    ''' </summary>
    Private Sub print利用者別一覧Footer(ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell) _
                                     , ByVal printWidth As Integer _
                                     , ByRef oTop As Integer _
                                     , ByVal pageNo As Integer _
                                     , ByVal maxPageSu As Integer _
                                     , ByRef oCellRiyoTanniSu As c印刷_Cell _
                                     , ByRef oCellKyufuTanniSu As c印刷_Cell _
                                     , ByRef oCellJihiTanniSu As c印刷_Cell _
                                     , ByRef oCellHokenFutan As c印刷_Cell _
                                     , ByRef oCellKohiFutan As c印刷_Cell _
                                     , ByRef oCellRiyosyaFutan As c印刷_Cell)

        Dim oCell As c印刷_Cell = New c印刷_Cell
        pdList.Add(oCell)
        With oCell
            .NoFrame = True
            .left = 0
            .top = oTop + 80
            .width = printWidth
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "- " & pageNo & " -"
        End With
        ' The count line sits 30 above the page number, and the totals row another 30 above that.
        If maxPageSu = pageNo Then

            Dim wTemp_pageLastY As Integer = 0
            oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With oCell
                .top -= 30
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "印刷件数：" & 表示データリスト.Count & " 件"
                wTemp_pageLastY = .top - 30
            End With

            If Not fc.Is居宅支援モード Then
                oCell = oCell.CellCopy(oCellRiyoTanniSu, pdList, en.印刷セル_コピー方向.下, 1)
                With oCell
                    .NoFrame = True
                    ' The 合計 caption is shifted 130 to the left of the units column.
                    .left -= 130
                    .top = wTemp_pageLastY

                    .Text1 = "合計： "

                End With
                oCell = oCell.CellCopy(oCellRiyoTanniSu, pdList, en.印刷セル_コピー方向.下, 1)

                With oCell
                    .NoFrame = True
                    .FontName = "ＭＳ Ｐゴシック"
                    .left -= 0
                    .top = wTemp_pageLastY

                    ' Totals come from the mTotal fields filled by Renew表示用リストBy条件一致.
                    .Text1 = Format(Me.mTotal利用単位数, "###,###") & " "
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ

                End With
                oCell = oCell.CellCopy(oCellKyufuTanniSu, pdList, en.印刷セル_コピー方向.下, 1)
                With oCell
                    .NoFrame = True
                    .FontName = "ＭＳ Ｐゴシック"
                    .left += 10
                    .top = wTemp_pageLastY

                    .Text1 = Format(Me.mTotal給付単位数, "###,###") & " "
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ

                End With
                oCell = oCell.CellCopy(oCellJihiTanniSu, pdList, en.印刷セル_コピー方向.下, 1)
                With oCell
                    .NoFrame = True
                    .FontName = "ＭＳ Ｐゴシック"
                    .top = wTemp_pageLastY

                    .Text1 = Format(Me.mTotal自費単位数, "###,###") & " "
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ

                End With

                oCell = oCell.CellCopy(oCellHokenFutan, pdList, en.印刷セル_コピー方向.下, 1)
                With oCell
                    .NoFrame = True
                    .FontName = "ＭＳ Ｐゴシック"
                    .top = wTemp_pageLastY

                    If 0 < Me.mTotal保険負担額 Then
                        .Text1 = "\" & Format(Me.mTotal保険負担額, "###,###") & " "
                    End If
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ

                End With
                oCell = oCell.CellCopy(oCellKohiFutan, pdList, en.印刷セル_コピー方向.下, 1)
                With oCell
                    .NoFrame = True
                    .FontName = "ＭＳ Ｐゴシック"
                    .top = wTemp_pageLastY

                    If 0 < Me.mTotal公費負担額 Then
                        .Text1 = "\" & Format(Me.mTotal公費負担額, "###,###") & " "
                    End If
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ

                End With
                oCell = oCell.CellCopy(oCellRiyosyaFutan, pdList, en.印刷セル_コピー方向.下, 1)
                With oCell
                    .NoFrame = True
                    .FontName = "ＭＳ Ｐゴシック"
                    .top = wTemp_pageLastY

                    If 0 < Me.mTotal利用者負担額 Then
                        .Text1 = "\" & Format(Me.mTotal利用者負担額, "###,###") & " "
                    End If
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ

                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same paging as the by-user printout, with rows grouped by user. Name, insurance, 申請区分, care
    ''' level, state and 担当者 print only on the first row of a user or of a page.
    ''' </summary>
    Private Sub print利用者_事業者別一覧()
        Dim pdList As New System.Collections.Generic.List(Of c印刷_Cell)()
        m印刷処理.PrintDataListOfList = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell))()

        Dim ITEM数 As Integer = 31
        Dim itemPrintMaxWidth As Integer = 2760
        Dim itemPageMax As Integer
        Dim itemNo As Integer = 0
        Dim pageTop As Integer = 0


        Dim iDataList_一覧表示_データリスト As System.Collections.Generic.List(Of c一覧表示_データクラス) = Me.表示データリスト
        Dim tempCell_事業所名_1Field As c印刷_Cell = Nothing
        Dim tempCell_被保険者番号_1Field As c印刷_Cell = Nothing
        Dim tempCell_利用者名_1Field As c印刷_Cell = Nothing
        Dim tempCell_要介護度_1Field As c印刷_Cell = Nothing
        Dim tempCell_申請区分_1Field As c印刷_Cell = Nothing
        Dim tempCell_状態_1Field As c印刷_Cell = Nothing
        Dim tempCell_担当者_1Field As c印刷_Cell = Nothing
        Dim tempCell_実施_1Field As c印刷_Cell = Nothing
        Dim tempCell_種類_1Field As c印刷_Cell = Nothing
        Dim tempCell_単位数_1Field As c印刷_Cell = Nothing
        Dim tempCell_給付単位数_1Field As c印刷_Cell = Nothing
        Dim tempCell_制限給付単位数_1Field As c印刷_Cell = Nothing
        Dim tempCell_自費単位数_1Field As c印刷_Cell = Nothing
        Dim tempCell_優先_1Field As c印刷_Cell = Nothing
        itemPageMax = Fix((iDataList_一覧表示_データリスト.Count + ITEM数 - 1) / ITEM数)
        For itemPageno = 0 To itemPageMax - 1
            Call print利用者_事業者別一覧Header(pdList, itemPrintMaxWidth, pageTop _
                        , tempCell_利用者名_1Field _
                        , tempCell_被保険者番号_1Field _
                        , tempCell_申請区分_1Field _
                        , tempCell_要介護度_1Field _
                        , tempCell_状態_1Field _
                        , tempCell_担当者_1Field _
                        , tempCell_事業所名_1Field _
                        , tempCell_実施_1Field _
                        , tempCell_種類_1Field _
                        , tempCell_単位数_1Field _
                        , tempCell_給付単位数_1Field _
                        , tempCell_制限給付単位数_1Field _
                        , tempCell_自費単位数_1Field _
                        , tempCell_優先_1Field)
            Dim pageTopFirst = pageTop
            For pageRowLoop = 0 To ITEM数 - 1
                Dim b事業所名省略可能 As Boolean = True
                ' The group columns print for the first row of a page, or when the user differs
                ' from the previous row.
                If pageTopFirst = pageTop OrElse
                        (0 < itemNo AndAlso
                        itemNo < iDataList_一覧表示_データリスト.Count AndAlso
                        iDataList_一覧表示_データリスト(itemNo - 1).内部キー_FK_利用者 <>
                            iDataList_一覧表示_データリスト(itemNo).内部キー_FK_利用者) Then
                    ''--------------------------------------------------------------------------------------------------------------
                    b事業所名省略可能 = False
                End If

                If itemNo < iDataList_一覧表示_データリスト.Count Then
                    Call print利用者_事業者別一覧Detail(pdList, itemPrintMaxWidth, iDataList_一覧表示_データリスト(itemNo) _
                                                    , pageTop, b事業所名省略可能, pageRowLoop Mod 2 = 1 _
                                                    , tempCell_利用者名_1Field _
                                                    , tempCell_被保険者番号_1Field _
                                                    , tempCell_申請区分_1Field _
                                                    , tempCell_要介護度_1Field _
                                                    , tempCell_状態_1Field _
                                                    , tempCell_担当者_1Field _
                                                    , tempCell_事業所名_1Field _
                                                    , tempCell_実施_1Field _
                                                    , tempCell_種類_1Field _
                                                    , tempCell_単位数_1Field _
                                                    , tempCell_給付単位数_1Field _
                                                    , tempCell_制限給付単位数_1Field _
                                                    , tempCell_自費単位数_1Field _
                                                    , tempCell_優先_1Field)
                    itemNo += 1

                Else
                    Call print利用者_事業者別一覧Detail(pdList, itemPrintMaxWidth, Nothing _
                                                   , pageTop, b事業所名省略可能, pageRowLoop Mod 2 = 1 _
                                                    , tempCell_利用者名_1Field _
                                                    , tempCell_被保険者番号_1Field _
                                                    , tempCell_申請区分_1Field _
                                                    , tempCell_要介護度_1Field _
                                                    , tempCell_状態_1Field _
                                                    , tempCell_担当者_1Field _
                                                    , tempCell_事業所名_1Field _
                                                    , tempCell_実施_1Field _
                                                    , tempCell_種類_1Field _
                                                    , tempCell_単位数_1Field _
                                                    , tempCell_給付単位数_1Field _
                                                    , tempCell_制限給付単位数_1Field _
                                                    , tempCell_自費単位数_1Field _
                                                    , tempCell_優先_1Field)
                End If
            Next

            ' A bold frame from the user-name column to the priority column.
            pdList.Add(New c印刷_Cell)
            With pdList(pdList.Count - 1)

                .FrameBold = c印刷_Cell.FrameBoldParam.Bold   '囲み
                .left = tempCell_利用者名_1Field.left
                .width = tempCell_優先_1Field.left + tempCell_優先_1Field.width - tempCell_利用者名_1Field.left
                .top = pageTopFirst
                .height = pageTop - pageTopFirst

            End With

            ' The footer prints the page number and, on the last page, the row count; it does not
            ' use the column arguments.
            Call print利用者_事業者別一覧Footer(pdList, itemPrintMaxWidth, pageTop _
                                                               , 1 + itemPageno, itemPageMax _
                                                                , tempCell_単位数_1Field _
                                                                , tempCell_給付単位数_1Field _
                                                                , tempCell_自費単位数_1Field _
                                                                , tempCell_制限給付単位数_1Field _
                                                                , tempCell_自費単位数_1Field _
                                                                , tempCell_自費単位数_1Field)

            m印刷処理.PrintDataListOfList.Add(pdList)

            pdList = New System.Collections.Generic.List(Of c印刷_Cell)()

        Next 'Page
        Dim dlgPrint As New c印刷プレビュー(en.印刷_方向.よこ, "実績作成状況一覧表(利用者・事業者別)")
        dlgPrint.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
    End Sub

    ''' <summary>
    ''' Header for the user-by-provider printout. oTop ends at the bottom of the column header row.
    ''' </summary>
    Private Sub print利用者_事業者別一覧Header(ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell) _
                                     , ByVal printWidth As Integer _
                                     , ByRef oTop As Integer _
                                     , ByRef oCellName As c印刷_Cell _
                                     , ByRef oCellHiho As c印刷_Cell _
                                     , ByRef oCellSinsei As c印刷_Cell _
                                     , ByRef oCellYokaigodo As c印刷_Cell _
                                     , ByRef oCellJotai As c印刷_Cell _
                                     , ByRef oCellTanto As c印刷_Cell _
                                     , ByRef oCellJigyosyo As c印刷_Cell _
                                     , ByRef oCellJissi As c印刷_Cell _
                                     , ByRef oCellSyurui As c印刷_Cell _
                                     , ByRef oCellRiyoTanniSu As c印刷_Cell _
                                     , ByRef oCellKyufuTanniSu As c印刷_Cell _
                                     , ByRef oCellSeigenTanniSu As c印刷_Cell _
                                     , ByRef oCellJihiTanniSu As c印刷_Cell _
                                     , ByRef oCellJihiYusen As c印刷_Cell)
        Dim oCell As c印刷_Cell = Nothing

        oCell = New c印刷_Cell
        pdList.Add(oCell)
        With oCell

            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 16
            .FontBold = True

            '-------------------------------
            .top = 10
            .height = 80
            .width = printWidth
            '------------------
            .Text1 = "実績作成状況一覧表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ

        End With

        '-------------------------------------------------
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With oCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .FontBold = True
            '------------------------------------
            .Text1 = fc.d日付関係.和暦YM(Me.Option基準年月, False) & "分"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ

        End With
        '-------------------------------------------------
        Dim oCell_c As c印刷_Cell = oCell
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With oCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            '-------------------------------------------------------------------------
            .left += 450
            Dim str作成者名 As String = "(全員) "
            If fc.Is居宅支援モード Then
                If "" <> Me.Option担当者 Then
                    str作成者名 = mCashManager.Get職員情報(Me.Option担当者).氏名 & " "
                End If
                .Text1 = "担当：" & str作成者名
            End If
            '------------------
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ


        End With

        '-------------------------------------------------
        oCell = oCell.CellCopy(oCell_c, pdList, en.印刷セル_コピー方向.同位置, 1)
        With oCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            '------------------------------------
            .Text1 = fc.d日付関係.和暦YMD(fc.d日付関係.当日, False) & " 印刷"
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ


        End With
        oCell_c = oCell

        '-------------------------------------------------
        oCell = oCell.CellCopy(oCell_c, pdList, en.印刷セル_コピー方向.同位置, 1)
        With oCell
            .NoFrame = False
            .FontBold = False
            .left = 0
            .top += .height
            .height = 50
            .width = 300
            .Text1 = "利用者名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            oCellName = oCell

        End With

        '-------------------------------------------------
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 360
            .Text1 = "保・被保険者番号"
            oCellHiho = oCell
        End With

        '-------------------------------------------------
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 180
            .Text1 = "申請区分"
            oCellSinsei = oCell

        End With
        '-------------------------------------------------
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 180
            .Text1 = "要介護度"
            oCellYokaigodo = oCell
        End With
        '-------------------------------------------------
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 140
            .Text1 = "状態"
            oCellJotai = oCell
        End With

        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            ' The 担当者 column gets width 230 and its caption only in 居宅支援 mode.
            If fc.Is居宅支援モード Then
                .width = 170
                .width += 60
                .Text1 = "担当者"
            End If
            oCellTanto = oCell

        End With

        ' A 750-wide provider column for the number and name.
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 650
            .width += 100
            .Text1 = "事業所番号・事業所名"
            oCellJigyosyo = oCell
        End With

        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 60
            .Fontsize = 6
            .Text1 = "実"
            .Text2 = "施"
            oCellJissi = oCell
        End With

        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 60
            .Fontsize = 6
            .Text1 = "種"
            .Text2 = "類"
            oCellSyurui = oCell
        End With

        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .Fontsize = 9
            .width = 160
            .Text1 = "実績分"
            oCellRiyoTanniSu = oCell
        End With

        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 160
            .Text1 = "国保請求"
            oCellKyufuTanniSu = oCell
        End With

        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 160
            .Text1 = "超過分"
            oCellJihiTanniSu = oCell
        End With

        ' A narrow unnamed column for the self-pay priority.
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 30
            .Text1 = ""
            oCellJihiYusen = oCell
        End With


        '------------------------------------------------------------------
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With oCell
            .left = oCellName.left
            .width = oCellJihiYusen.left + oCellJihiYusen.width - .left
            .FrameBold = c印刷_Cell.FrameBoldParam.Bold   '囲み
            oTop = .top + .height
        End With
    End Sub

    ''' <summary>
    ''' Draws one user-by-provider row. At the start of a user group it prints the user columns and
    ''' draws a bold zero-height line across the row.
    ''' </summary>
    Private Sub print利用者_事業者別一覧Detail(ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell) _
                                     , ByVal printWidth As Integer _
                                     , ByVal personData As c一覧表示_データクラス _
                                     , ByRef oTop As Integer _
                                     , ByVal is利用者名から担当者まで省略可能 As Boolean _
                                     , ByVal isBackColor As Boolean _
                                     , ByRef oCellName As c印刷_Cell _
                                     , ByRef oCellHiho As c印刷_Cell _
                                     , ByRef oCellSinsei As c印刷_Cell _
                                     , ByRef oCellYokaigodo As c印刷_Cell _
                                     , ByRef oCellJotai As c印刷_Cell _
                                     , ByRef oCellTanto As c印刷_Cell _
                                     , ByRef oCellJigyosyo As c印刷_Cell _
                                     , ByRef oCellJissi As c印刷_Cell _
                                     , ByRef oCellSyurui As c印刷_Cell _
                                     , ByRef oCellRiyoTanniSu As c印刷_Cell _
                                     , ByRef oCellKyufuTanniSu As c印刷_Cell _
                                     , ByRef oCellSeigienTanniSu As c印刷_Cell _
                                     , ByRef oCellJihiTanniSu As c印刷_Cell _
                                     , ByRef oCellJihiYusen As c印刷_Cell)
        Dim BackLightGray_かすんだ黄色 As System.Drawing.Color = System.Drawing.Color.FromArgb(212, 212, 212)
        Dim oCell As c印刷_Cell = Nothing

        oCell = oCellName.CellCopy(oCellName, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If personData IsNot Nothing AndAlso is利用者名から担当者まで省略可能 = False Then
                .Text1 = fc.s文字関係.Mid_半角文字数指定(personData.利用者キャッシュデータ.simei, 15, False)
            End If
        End With
        Dim oCell_本線連結 As c印刷_Cell = oCell
        ' The separating line runs along the row's top, from the user column to the right edge of
        ' the priority column.
        If is利用者名から担当者まで省略可能 = False Then
            oCell = New c印刷_Cell(pdList)
            With oCell

                .left = oCell_本線連結.left
                .top = oCell_本線連結.top
                .width = oCellJihiYusen.left + oCellJihiYusen.width - oCell_本線連結.left
                .height = 0
                .AttrLine = True
                .FrameBold = c印刷_Cell.FrameBoldParam.Bold   '囲み
            End With
        End If


        oCell = oCell.CellCopy(oCellHiho, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            If personData IsNot Nothing AndAlso is利用者名から担当者まで省略可能 = False Then
                .Text1 = personData.被保険者証データ.HokensyaNo & "・" & personData.被保険者証データ.HihoNo
            End If
        End With

        oCell = oCell.CellCopy(oCellSinsei, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            If personData IsNot Nothing AndAlso is利用者名から担当者まで省略可能 = False Then
                Dim sinseiText As String = ""
                Dim sinseiColor As Color = Color.White
                Edit申請区分(personData.表示用_申請区分, sinseiText, sinseiColor)
                .Text1 = sinseiText
                If 0 = InStr(sinseiText, "認定") Then
                    .BackColor = BackLightGray_かすんだ黄色
                End If
            End If
        End With

        oCell = oCell.CellCopy(oCellYokaigodo, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop

            If personData IsNot Nothing AndAlso is利用者名から担当者まで省略可能 = False Then
                .Text1 = personData.要介護度

            End If
        End With
        oCell = oCell.CellCopy(oCellJotai, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            If personData IsNot Nothing AndAlso is利用者名から担当者まで省略可能 = False Then
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = personData.表示用_プラン状態
                ' State text is written only in 居宅支援 mode.
                If fc.Is居宅支援モード Then
                    If "暫定" = .Text1 Then
                        .Text1 = "----"
                        .BackColor = BackLightGray_かすんだ黄色
                    Else
                        .Text1 = "" & .Text1

                    End If
                    If personData.表示用_請求対象外 Then
                        .Text1 = .Text1 & " 外"
                        .BackColor = BackLightGray_かすんだ黄色

                    End If
                End If
            End If

        End With

        oCell = oCell.CellCopy(oCellTanto, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            If personData IsNot Nothing AndAlso is利用者名から担当者まで省略可能 = False Then


                If fc.Is居宅支援モード Then
                    .Text1 = mCashManager.Get職員情報(personData.一覧表示用_担当者ID).Sei
                Else
                    .Text1 = fc.s文字関係.Mid_半角文字数指定(mCashManager.Get_サービス事業所情報_PK_Key(personData.表示用_FK_支援事業所).GetKobetuMeisyo(43), 20, False)
                End If
            End If
        End With

        '-------------------------------------------------
        oCell = oCell.CellCopy(oCellJigyosyo, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' The provider number, followed by the name cut to 24 half-width characters.
            If personData IsNot Nothing Then
                .Text1 = personData.表示用_事業所番号 & " " _
                          & fc.s文字関係.Mid_半角文字数指定(personData.表示用_事業所名, 24, True)
            End If
        End With

        '-------------------------------------------------
        oCell = oCell.CellCopy(oCellJissi, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell

            .top = oTop

            .Fontsize = 9

            If personData IsNot Nothing Then
                ' ● marks rows whose implementation check is set.
                .Text1 = IIf(personData.表示用_実施チェック, "●", "")
            End If
        End With

        '-------------------------------------------------
        oCell = oCell.CellCopy(oCellSyurui, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop

            .Fontsize = 9

            If personData IsNot Nothing Then
                .Text1 = personData.表示用_サービス種類

            End If
        End With

        oCell = oCell.CellCopy(oCellRiyoTanniSu, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop

            If personData IsNot Nothing Then
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = Format(personData.表示用_利用単位数, "###,###") & " "

            End If
        End With
        oCell = oCell.CellCopy(oCellKyufuTanniSu, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            If personData IsNot Nothing Then
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = Format(personData.表示用_給付単位数, "###,###") & " "
            End If
        End With
        oCell = oCell.CellCopy(oCellJihiTanniSu, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            If personData IsNot Nothing Then
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = Format(personData.表示用_自費単位数, "###,###") & " "
            End If
        End With

        oCell = oCell.CellCopy(oCellJihiYusen, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            If personData IsNot Nothing Then
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = IIf(isNullInt(personData.表示用_自費優先), "", personData.表示用_自費優先) & " "
            End If
        End With


        ' oTop moves to the bottom of the last cell drawn, the priority cell.
        oTop = oCell.top + oCell.height
    End Sub

    ''' <summary>
    ''' Prints the page number and, on the last page, the row count.
    ''' </summary>
    Private Sub print利用者_事業者別一覧Footer(ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell) _
                                     , ByVal printWidth As Integer _
                                     , ByRef oTop As Integer _
                                     , ByVal pageNo As Integer _
                                     , ByVal maxPageSu As Integer _
                                     , ByRef oCellRiyoTanniSu As c印刷_Cell _
                                     , ByRef oCellKyufuTanniSu As c印刷_Cell _
                                     , ByRef oCellJihiTanniSu As c印刷_Cell _
                                     , ByRef oCellHokenFutan As c印刷_Cell _
                                     , ByRef oCellKohiFutan As c印刷_Cell _
                                     , ByRef oCellRiyosyaFutan As c印刷_Cell)

        Dim oCell As c印刷_Cell = New c印刷_Cell
        pdList.Add(oCell)
        ''--------------------------------------------------------------------------------------------------------------------------------------
        With oCell
            .NoFrame = True
            .left = 0
            .top = oTop + 80
            .width = printWidth
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "- " & pageNo & " -"

        End With

        If maxPageSu = pageNo Then
            Dim wTemp_pageLastY As Integer = 0
            oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With oCell
                .top -= 30
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "印刷件数：" & 表示データリスト.Count & " 件"
                wTemp_pageLastY = .top - 30

            End With
        End If
    End Sub

    ''' <summary>
    ''' Same paging as the other printouts, with rows grouped by provider. The provider column
    ''' prints only on the first row of a provider or of a page.
    ''' </summary>
    Private Sub print事業者_利用者別一覧()
        Dim pdList As New System.Collections.Generic.List(Of c印刷_Cell)()
        m印刷処理.PrintDataListOfList = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell))()


        Dim ITEM数 As Integer = 31
        Dim itemPrintMaxWidth As Integer = 2760
        Dim itemPageMax As Integer
        Dim itemNo As Integer = 0
        Dim pageTop As Integer = 0

        Dim iDataList_一覧表示_データリスト As System.Collections.Generic.List(Of c一覧表示_データクラス) = Me.表示データリスト

        '------------------------------------------
        Dim tempCell_事業所名_1Field As c印刷_Cell = Nothing

        Dim tempCell_被保険者番号_1Field As c印刷_Cell = Nothing
        Dim tempCell_利用者_1Field As c印刷_Cell = Nothing
        Dim tempCell_要介護度_1Field As c印刷_Cell = Nothing
        Dim tempCell_状態_1Field As c印刷_Cell = Nothing
        Dim tempCell_担当者_1Field As c印刷_Cell = Nothing
        Dim tempCell_実施_1Field As c印刷_Cell = Nothing
        Dim tempCell_種類_1Field As c印刷_Cell = Nothing
        Dim tempCell_単位数_1Field As c印刷_Cell = Nothing
        Dim tempCell_給付単位数_1Field As c印刷_Cell = Nothing
        Dim tempCell_制限給付単位数_1Field As c印刷_Cell = Nothing
        Dim tempCell_自費単位数_1Field As c印刷_Cell = Nothing
        Dim tempCell_自費優先_1Field As c印刷_Cell = Nothing
        '-----------------------------------------------

        itemPageMax = Fix((iDataList_一覧表示_データリスト.Count + ITEM数 - 1) / ITEM数)

        For itemPageno = 0 To itemPageMax - 1
            Call print事業者_利用者別一覧Header(pdList, itemPrintMaxWidth, pageTop _
                        , tempCell_事業所名_1Field _
                        , tempCell_被保険者番号_1Field _
                        , tempCell_利用者_1Field _
                        , tempCell_要介護度_1Field _
                        , tempCell_状態_1Field _
                        , tempCell_担当者_1Field _
                        , tempCell_実施_1Field _
                        , tempCell_種類_1Field _
                        , tempCell_単位数_1Field _
                        , tempCell_給付単位数_1Field _
                        , tempCell_制限給付単位数_1Field _
                        , tempCell_自費単位数_1Field _
                        , tempCell_自費優先_1Field)

            Dim pageTopFirst = pageTop
            For pageRowLoop = 0 To ITEM数 - 1
                Dim b事業所名省略可能 As Boolean = True

                ' A group starts on the first row of a page, or where the provider key differs
                ' from the previous row.
                If pageTopFirst = pageTop OrElse
                        (0 < itemNo AndAlso
                        itemNo < iDataList_一覧表示_データリスト.Count AndAlso
                        iDataList_一覧表示_データリスト(itemNo - 1).内部キー_FK_事業者 <>
                            iDataList_一覧表示_データリスト(itemNo).内部キー_FK_事業者) Then
                    b事業所名省略可能 = False
                End If

                If itemNo < iDataList_一覧表示_データリスト.Count Then
                    Call print事業者_利用者別一覧Detail(pdList, itemPrintMaxWidth, iDataList_一覧表示_データリスト(itemNo) _
                                                    , pageTop, b事業所名省略可能, pageRowLoop Mod 2 = 1 _
                                                    , tempCell_事業所名_1Field _
                                                    , tempCell_被保険者番号_1Field _
                                                    , tempCell_利用者_1Field _
                                                    , tempCell_要介護度_1Field _
                                                    , tempCell_状態_1Field _
                                                    , tempCell_担当者_1Field _
                                                    , tempCell_実施_1Field _
                                                    , tempCell_種類_1Field _
                                                    , tempCell_単位数_1Field _
                                                    , tempCell_給付単位数_1Field _
                                                    , tempCell_制限給付単位数_1Field _
                                                    , tempCell_自費単位数_1Field _
                                                    , tempCell_自費優先_1Field)
                    itemNo += 1

                Else

                    '明細  >  枠線実線
                    Call print事業者_利用者別一覧Detail(pdList, itemPrintMaxWidth, Nothing _
                                                   , pageTop, b事業所名省略可能, pageRowLoop Mod 2 = 1 _
                                                    , tempCell_事業所名_1Field _
                                                    , tempCell_被保険者番号_1Field _
                                                    , tempCell_利用者_1Field _
                                                    , tempCell_要介護度_1Field _
                                                    , tempCell_状態_1Field _
                                                    , tempCell_担当者_1Field _
                                                    , tempCell_実施_1Field _
                                                    , tempCell_種類_1Field _
                                                    , tempCell_単位数_1Field _
                                                    , tempCell_給付単位数_1Field _
                                                    , tempCell_制限給付単位数_1Field _
                                                    , tempCell_自費単位数_1Field _
                                                    , tempCell_自費優先_1Field)

                End If
            Next 'Line

            pdList.Add(New c印刷_Cell)
            With pdList(pdList.Count - 1)

                .FrameBold = c印刷_Cell.FrameBoldParam.Bold   '囲み
                .left = tempCell_事業所名_1Field.left
                .width = tempCell_自費優先_1Field.left + tempCell_自費優先_1Field.width - tempCell_事業所名_1Field.left
                .top = pageTopFirst
                .height = pageTop - pageTopFirst

            End With

            Call print事業者_利用者別一覧Footer(pdList, itemPrintMaxWidth, pageTop _
                                                               , 1 + itemPageno, itemPageMax _
                                                                , tempCell_単位数_1Field _
                                                                , tempCell_給付単位数_1Field _
                                                                , tempCell_自費単位数_1Field _
                                                                , tempCell_制限給付単位数_1Field _
                                                                , tempCell_自費単位数_1Field _
                                                                , tempCell_自費単位数_1Field)

            m印刷処理.PrintDataListOfList.Add(pdList)

            pdList = New System.Collections.Generic.List(Of c印刷_Cell)()

        Next 'Page
        Dim dlgPrint As New c印刷プレビュー(en.印刷_方向.よこ, "実績作成状況一覧表(事業者・利用者別)")
        dlgPrint.Show(0, m印刷処理.PrintDataListOfList.Count - 1)

    End Sub

    ''' <summary>
    ''' Header for the provider-by-user printout. The provider column comes first, and the priority
    ''' column exists only in 居宅支援 mode.
    ''' </summary>
    Private Sub print事業者_利用者別一覧Header(ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell) _
                                     , ByVal printWidth As Integer _
                                     , ByRef oTop As Integer _
                                     , ByRef oCellJigyosyo As c印刷_Cell _
                                     , ByRef oCellHiho As c印刷_Cell _
                                     , ByRef oCellName As c印刷_Cell _
                                     , ByRef oCellYokaigodo As c印刷_Cell _
                                     , ByRef oCellJotai As c印刷_Cell _
                                     , ByRef oCellTanto As c印刷_Cell _
                                     , ByRef oCellJissi As c印刷_Cell _
                                     , ByRef oCellSyurui As c印刷_Cell _
                                     , ByRef oCellRiyoTanniSu As c印刷_Cell _
                                     , ByRef oCellKyufuTanniSu As c印刷_Cell _
                                     , ByRef oCellSeigenTanniSu As c印刷_Cell _
                                     , ByRef oCellJihiTanniSu As c印刷_Cell _
                                     , ByRef oCellJihiYusen As c印刷_Cell)
        Dim oCell As c印刷_Cell = Nothing

        oCell = New c印刷_Cell
        pdList.Add(oCell)
        With oCell
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 16
            .FontBold = True
            '-------------------------------
            .top = 10
            .height = 80
            .width = printWidth
            '------------------
            .Text1 = "実績作成状況一覧表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ


        End With

        '-------------------------------------------------
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With oCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .FontBold = True

            '------------------------------------
            .Text1 = fc.d日付関係.和暦YM(Me.Option基準年月, False) & "分"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ

        End With

        '-------------------------------------------------
        Dim oCell_c As c印刷_Cell = oCell
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With oCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False

            '-------------------------------------------------------------------------
            .left += 350
            ' 居宅支援 mode prints the 事業所 filter name and service-provider mode the 支援事業所 name. Each
            ' falls back to its all-providers text when no filter is set, and the 居宅支援 text is cut
            ' to 32 half-width characters.
            Dim str作成者名 As String = "(全事業者) "
            If fc.Is居宅支援モード Then
                If "" <> Me.Option事業所 Then
                    str作成者名 = mCashManager.Get_サービス事業所情報_PK_Key(Me.Option事業所).名称 & " "
                End If
                .Text1 = "事業者：" & fc.s文字関係.Mid_半角文字数指定(str作成者名, 32, True)

            Else
                str作成者名 = "(全支援事業所)"
                If "" <> Me.Option事業所 Then
                    str作成者名 = fc.s文字関係.Mid_半角文字数指定(mCashManager.Get_サービス事業所情報_PK_Key(Me.Option事業所).GetKobetuMeisyo(43), 32, True)
                End If
                .Text1 = "支援事業所：" & str作成者名


            End If
            '------------------
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ


        End With

        '-------------------------------------------------
        If fc.Is居宅支援モード = False Then
            oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With oCell
                '-----------------------------------
                .left = 1700
                '------------------
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                Dim sサービス種類名称 As String = "(全サービス種類)"
                ' The first selected service-kind button supplies the printed name. Nothing
                ' entries are skipped, and when no button is selected all kinds are printed.
                Dim サービス種類Btn As MyButton() = {画面_Btnサービス種類11, 画面_Btnサービス種類12, 画面_Btnサービス種類13 _
                    , 画面_Btnサービス種類14, 画面_Btnサービス種類15, 画面_Btnサービス種類16, 画面_Btnサービス種類17 _
                    , 画面_Btnサービス種類31, 画面_Btnサービス種類71, 画面_Btnサービス種類72, 画面_Btnサービス種類99}

                For Index As Integer = 0 To サービス種類Btn.Length - 1
                    If (サービス種類Btn(Index) IsNot Nothing AndAlso サービス種類Btn(Index)._MyIs選択状態) Then
                        sサービス種類名称 = サービス種類Btn(Index)._My文字列
                        Exit For
                    End If
                Next
                .Text1 = "サービス種類：" & sサービス種類名称


            End With
        End If
        '-------------------------------------------------
        oCell = oCell.CellCopy(oCell_c, pdList, en.印刷セル_コピー方向.同位置, 1)
        With oCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            '------------------------------------
            .Text1 = fc.d日付関係.和暦YMD(fc.d日付関係.当日, False) & " 印刷"
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ


        End With
        oCell_c = oCell

        '-------------------------------------------------
        oCell = oCell.CellCopy(oCell_c, pdList, en.印刷セル_コピー方向.同位置, 1)
        With oCell
            .NoFrame = False
            .FontBold = False
            .left = 0
            .top += .height
            .height = 50
            .width = 800
            .width += 100
            .Text1 = "事業所番号・事業所名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            oCellJigyosyo = oCell
        End With

        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 360
            .Text1 = "保・被保険者番号"
            oCellHiho = oCell
        End With

        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 300
            .Text1 = "利用者名"
            oCellName = oCell
        End With


        '-------------------------------------------------
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 180
            .Text1 = "要介護度"
            oCellYokaigodo = oCell
        End With
        '-------------------------------------------------
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 140
            .Text1 = "状態"
            oCellJotai = oCell
        End With

        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            If fc.Is居宅支援モード Then
                .width = 170
                .Text1 = "担当者"
            Else
                .width = 170
                .Text1 = "担当者"
            End If
            .width += 60
            oCellTanto = oCell

        End With

        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 60
            .Fontsize = 6
            .Text1 = "実"
            .Text2 = "施"
            oCellJissi = oCell
        End With

        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 60
            .Fontsize = 6
            .Text1 = "種"
            .Text2 = "類"
            oCellSyurui = oCell
        End With

        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .Fontsize = 9
            .width = 160
            .Text1 = "実績分"
            oCellRiyoTanniSu = oCell
        End With

        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 160
            .Text1 = "国保請求"
            oCellKyufuTanniSu = oCell
        End With

        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
        With oCell
            .width = 160
            .Text1 = "超過分"
            oCellJihiTanniSu = oCell
        End With

        If fc.Is居宅支援モード Then
            oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.右, 1)
            With oCell
                .width = 30
                .Text1 = ""
                oCellJihiYusen = oCell
            End With

        Else
            ' Without a priority column the 超過分 cell stands in, so the frame width below ends at
            ' 超過分.
            oCellJihiYusen = oCellJihiTanniSu
        End If


        '------------------------------------------------------------------
        oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With oCell
            .left = oCellJigyosyo.left
            .width = oCellJihiYusen.left + oCellJihiYusen.width - .left
            .FrameBold = c印刷_Cell.FrameBoldParam.Bold   '囲み
            oTop = .top + .height
        End With
    End Sub

    Private Sub print事業者_利用者別一覧Detail(ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell) _
                                     , ByVal printWidth As Integer _
                                     , ByVal personData As c一覧表示_データクラス _
                                     , ByRef oTop As Integer _
                                     , ByVal is事業所名を省略可能 As Boolean _
                                     , ByVal isBackColor As Boolean _
                                     , ByRef oCellJigyosyo As c印刷_Cell _
                                     , ByRef oCellHiho As c印刷_Cell _
                                     , ByRef oCellName As c印刷_Cell _
                                     , ByRef oCellYokaigodo As c印刷_Cell _
                                     , ByRef oCellJotai As c印刷_Cell _
                                     , ByRef oCellTanto As c印刷_Cell _
                                     , ByRef oCellJissi As c印刷_Cell _
                                     , ByRef oCellSyurui As c印刷_Cell _
                                     , ByRef oCellRiyoTanniSu As c印刷_Cell _
                                     , ByRef oCellKyufuTanniSu As c印刷_Cell _
                                     , ByRef oCellSeigienTanniSu As c印刷_Cell _
                                     , ByRef oCellJihiTanniSu As c印刷_Cell _
                                     , ByRef oCellJihiYusen As c印刷_Cell)
        Dim BackLightGray_かすんだ黄色 As System.Drawing.Color = System.Drawing.Color.FromArgb(212, 212, 212)
        Dim oCell As c印刷_Cell = Nothing

        ' The provider cell is copied with the two-argument CellCopy, unlike the other cells.
        oCell = oCellJigyosyo.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With oCell
            .top = oTop
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If personData IsNot Nothing AndAlso is事業所名を省略可能 = False Then
                .Text1 = personData.表示用_事業所番号 & " " _
                          & fc.s文字関係.Mid_半角文字数指定(personData.表示用_事業所名, 32, True)

            End If
        End With


        Dim oCell_本線連結 As c印刷_Cell = oCell
        ' At the start of a provider group, a bold zero-height line is drawn across the row.
        If is事業所名を省略可能 = False Then
            oCell = New c印刷_Cell(pdList)
            With oCell

                .left = oCell_本線連結.left
                .top = oCell_本線連結.top
                .width = oCellJihiYusen.left + oCellJihiYusen.width - oCell_本線連結.left
                .height = 0
                .AttrLine = True
                .FrameBold = c印刷_Cell.FrameBoldParam.Bold   '囲み
            End With
        End If
        oCell = oCell.CellCopy(oCellHiho, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            If personData IsNot Nothing Then
                .Text1 = personData.被保険者証データ.HokensyaNo & "・" & personData.被保険者証データ.HihoNo
            End If
        End With
        oCell = oCellName.CellCopy(oCellName, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell

            .top = oTop

            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            If personData IsNot Nothing Then
                .Text1 = fc.s文字関係.Mid_半角文字数指定(personData.利用者キャッシュデータ.simei, 15, False)
            End If

        End With

        '-------------------------------------------------
        oCell = oCell.CellCopy(oCellYokaigodo, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell


            .top = oTop

            If personData IsNot Nothing Then
                .Text1 = personData.要介護度

            End If
        End With
        oCell = oCell.CellCopy(oCellJotai, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop

            If personData IsNot Nothing Then
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = personData.表示用_プラン状態
                ' A blank state or another provider's card first becomes four spaces. In 居宅支援 mode
                ' 暫定 then becomes ---- on grey, and in both modes 外 is added for billing-excluded
                ' rows.
                If "" = personData.表示用_プラン状態 OrElse personData.Is他事業所 Then
                    .Text1 = "    "
                End If
                If fc.Is居宅支援モード Then
                    If "暫定" = .Text1 Then
                        .Text1 = "----"
                        .BackColor = BackLightGray_かすんだ黄色
                    Else
                        .Text1 = "" & .Text1

                    End If
                    If personData.表示用_請求対象外 Then
                        .Text1 = .Text1 & " 外"
                        .BackColor = BackLightGray_かすんだ黄色

                    End If
                Else
                    If personData.表示用_請求対象外 Then
                        .Text1 = .Text1 & " 外"
                        .BackColor = BackLightGray_かすんだ黄色
                    End If
                End If
            End If
        End With

        oCell = oCell.CellCopy(oCellTanto, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If personData IsNot Nothing Then


                If fc.Is居宅支援モード Then
                    .Text1 = mCashManager.Get職員情報(personData.一覧表示用_担当者ID).Sei

                Else
                    .Text1 = mCashManager.Get職員情報(personData.一覧表示用_担当者ID).Sei

                End If
            End If
        End With

        oCell = oCell.CellCopy(oCellJissi, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop

            .Fontsize = 9

            If personData IsNot Nothing Then
                .Text1 = IIf(personData.表示用_実施チェック, "●", "")
            End If
        End With


        oCell = oCell.CellCopy(oCellSyurui, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop

            .Fontsize = 9

            If personData IsNot Nothing Then
                .Text1 = personData.表示用_サービス種類

            End If
        End With


        oCell = oCell.CellCopy(oCellRiyoTanniSu, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop

            If personData IsNot Nothing Then
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = Format(personData.表示用_利用単位数, "###,###") & " "

            End If
        End With
        oCell = oCell.CellCopy(oCellKyufuTanniSu, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            If personData IsNot Nothing Then
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = Format(personData.表示用_給付単位数, "###,###") & " "
            End If
        End With
        oCell = oCell.CellCopy(oCellJihiTanniSu, pdList, en.印刷セル_コピー方向.下, 1)
        With oCell
            .top = oTop
            If personData IsNot Nothing Then
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = Format(personData.表示用_自費単位数, "###,###") & " "

            End If
        End With

        ' The priority cell is drawn only in 居宅支援 mode; otherwise oTop is taken from the 超過分 cell.
        If fc.Is居宅支援モード Then
            oCell = oCell.CellCopy(oCellJihiYusen, pdList, en.印刷セル_コピー方向.下, 1)
            With oCell
                .top = oTop

                If personData IsNot Nothing Then
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .Text1 = IIf(isNullInt(personData.表示用_自費優先), "", personData.表示用_自費優先) & " "


                End If
            End With
        Else
            'データなしのカラム幅の開いた行の表示を止める
        End If


        oTop = oCell.top + oCell.height
    End Sub

    ''' <summary>
    ''' Prints the page number and, on the last page, the row count.
    ''' </summary>
    Private Sub print事業者_利用者別一覧Footer(ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell) _
                                     , ByVal printWidth As Integer _
                                     , ByRef oTop As Integer _
                                     , ByVal pageNo As Integer _
                                     , ByVal maxPageSu As Integer _
                                     , ByRef oCellRiyoTanniSu As c印刷_Cell _
                                     , ByRef oCellKyufuTanniSu As c印刷_Cell _
                                     , ByRef oCellJihiTanniSu As c印刷_Cell _
                                     , ByRef oCellHokenFutan As c印刷_Cell _
                                     , ByRef oCellKohiFutan As c印刷_Cell _
                                     , ByRef oCellRiyosyaFutan As c印刷_Cell)

        Dim oCell As c印刷_Cell = New c印刷_Cell
        pdList.Add(oCell)
        With oCell
            .NoFrame = True
            .left = 0
            .top = oTop + 80
            .width = printWidth
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "- " & pageNo & " -"
        End With

        If maxPageSu = pageNo Then

            Dim wTemp_pageLastY As Integer = 0

            oCell = oCell.CellCopy(oCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With oCell
                .top -= 30
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "印刷件数：" & 表示データリスト.Count & " 件"
                wTemp_pageLastY = .top - 30
            End With

        End If

    End Sub
#End Region

    ''' <summary>
    ''' This screen uses no shared list display.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function

    ''' <summary>
    ''' Adds the care/medical toggle beside the current form's filter group, lays it out, hooks its
    ''' change event and offers two items. Index -1 means neither item is chosen; the button then
    ''' shows 介護と医療 and both kinds of data load.
    ''' </summary>
    Private Sub init介護_医療_絞り込みトグルボタン(ByRef oクライアントForm As Form)
        If m認証.Is医療訪問看護 Then

            Me.m介護_医療_絞り込みトグル_ボタン = New MyComboButton
            Select Case Me.実績一覧画面ID
                Case en.実績一覧画面.利用者別一覧
                    With DirectCast(oクライアントForm, f実績管理_利用者別_一覧)
                        .grp絞込み条件.Parent.Controls.Add(Me.m介護_医療_絞り込みトグル_ボタン)
                    End With
                Case en.実績一覧画面.利用者_事業者別
                    With DirectCast(oクライアントForm, f実績管理_利用者_事業者別_一覧)
                        .grp絞込み条件.Parent.Controls.Add(Me.m介護_医療_絞り込みトグル_ボタン)
                    End With
                Case en.実績一覧画面.事業者_利用者別
                    With DirectCast(oクライアントForm, f実績管理_事業者_利用者別_一覧)

                        .grp絞込み条件.Parent.Controls.Add(Me.m介護_医療_絞り込みトグル_ボタン)

                    End With
                Case Else
            End Select


            With Me.m介護_医療_絞り込みトグル_ボタン
                .Width = 70
                Call layout介護_医療_絞り込みトグルボタン(oクライアントForm)

                ._MyIs非選択状態なし = True
                .BringToFront()
            End With

            AddHandler Me.m介護_医療_絞り込みトグル_ボタン.SelectedIndexChanged, AddressOf クライアントForm_btn介護_医療_絞り込みトグルボタンClick
            With Me.m介護_医療_絞り込みトグル_ボタン
                ._MyIsクリックのトグル条件に非選択状態あり = True
                ._MyIs非選択状態なし = False
                ._My非選択_表面色 = mAdo_Welnolio.医療訪問看護_ボタン表面色
                ._My非選択_明影色 = mAdo_Welnolio.医療訪問看護_ボタン左上色
                ._My非選択_暗影色 = mAdo_Welnolio.医療訪問看護_ボタン右下色
                ._My非選択_文字色 = Color.Black
                ._My非選択時_文字列 = "介護と医療"

                ' The handler maps the item keys kaigo and iryo to 1 and 2.
                .Items = New System.Collections.Generic.List(Of cComboData)(New cComboData() _
                                        {New cComboData("介護のみ", "kaigo") _
                                        , New cComboData("医療のみ", "iryo")})

                .SelectedIndex = -1
            End With
        End If
    End Sub

    ''' <summary>
    ''' Places the toggle beside the filter group on the by-user form: offset +760/+16 in 居宅支援 mode
    ''' and +720/+15 in service-provider mode. On the other two layouts it is hidden.
    ''' </summary>
    Private Sub layout介護_医療_絞り込みトグルボタン(ByRef oクライアントForm As Form)
        If m認証.Is医療訪問看護 Then
            Dim tf表示 As Boolean = True
            If Me.m介護_医療_絞り込みトグル_ボタン IsNot Nothing Then
                Select Case Me.実績一覧画面ID
                    Case en.実績一覧画面.利用者別一覧
                        tf表示 = True
                        With DirectCast(oクライアントForm, f実績管理_利用者別_一覧)
                            If fc.Is居宅支援モード Then
                                Me.m介護_医療_絞り込みトグル_ボタン.Left = .grp絞込み条件.Left + 760
                                Me.m介護_医療_絞り込みトグル_ボタン.Top = .grp絞込み条件.Top + 16

                            ElseIf fc.Isサービス提供モード Then
                                Me.m介護_医療_絞り込みトグル_ボタン.Left = .grp絞込み条件.Left + 720
                                Me.m介護_医療_絞り込みトグル_ボタン.Top = .grp絞込み条件.Top + 15
                            End If
                        End With
                    Case en.実績一覧画面.利用者_事業者別
                        tf表示 = False
                    Case en.実績一覧画面.事業者_利用者別
                        tf表示 = False
                End Select
                Me.m介護_医療_絞り込みトグル_ボタン.Visible = tf表示
            End If
        End If
    End Sub

#Region "[個別メニュー1] Event Do"
    ''' <summary>
    ''' Maps the toggle selection to m集計タイプ_介護と医療: 0 with nothing selected, 1 for kaigo, 2 for iryo.
    ''' It then reloads the rows, refreshes the list and saves the applied state.
    ''' </summary>
    Private Sub クライアントForm_btn介護_医療_絞り込みトグルボタンClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim oクライアントForm As Form = Me.クライアントForm

        Me.m集計タイプ_介護と医療 = 0
        If TypeOf sender Is MyComboButton Then
            Dim c介護医療トグルボタン As MyComboButton = TryCast(sender, MyComboButton)
            ' Keys are compared in lower case, so KAIGO also matches.
            If 0 <= c介護医療トグルボタン.SelectedIndex Then
                If LCase(c介護医療トグルボタン.SelectedItem.内部キー) = LCase("kaigo") Then
                    m集計タイプ_介護と医療 = 1
                ElseIf LCase(c介護医療トグルボタン.SelectedItem.内部キー) = LCase("iryo") Then
                    m集計タイプ_介護と医療 = 2
                End If

            End If
        End If
        ' The reload comes before the refresh so the screen is redrawn from rows loaded with the
        ' new setting.
        Me.一覧表示データ_読み直し()

        Me.Reload画面上のリスト(True)
        ' Saved last, so that during 一覧表示データ_読み直し make一覧_補助情報リスト still sees the previous state and
        ' loads the sums.
        Me.mPre集計タイプ選択状態_介護と医療 = CType(m集計タイプ_介護と医療, en.介護と医療)
        oクライアントForm = Nothing
    End Sub

#End Region
    ''' <summary>
    ''' Sorts rows by よみ in ascending order. Each row is wrapped in a cCashRiyosya subclass whose
    ''' KanaSei holds the key and whose KanaMei is empty, so cCashComparer's name ordering applies.
    ''' Returns a new list and leaves the input list unchanged.
    ''' </summary>
    Public Shared Function s_Sort一覧表示データ(ByVal i一覧表示データ_リスト As System.Collections.Generic.List(Of c一覧表示_データクラス)) As System.Collections.Generic.List(Of c一覧表示_データクラス)
        Dim r一覧表示データ_リスト As New System.Collections.Generic.List(Of c一覧表示_データクラス)
        Dim ソート用_一覧表示データ_リスト As New System.Collections.Generic.List(Of cソート用_一覧表示データ_利用者キャッシュを継承)
        For Each wi一覧表示データ_リスト_i As c一覧表示_データクラス In i一覧表示データ_リスト
            Dim wソート用_一覧表示データ_i As New cソート用_一覧表示データ_利用者キャッシュを継承
            With wソート用_一覧表示データ_i
                .KanaSei = wi一覧表示データ_リスト_i.よみ
                .KanaMei = ""
                .一覧表示データ = wi一覧表示データ_リスト_i
            End With
            ソート用_一覧表示データ_リスト.Add(wソート用_一覧表示データ_i)
        Next

        ソート用_一覧表示データ_リスト.Sort(New cCashComparer(Of cソート用_一覧表示データ_利用者キャッシュを継承)(en.ソート順.昇順))
        For Each wioソート用_一覧表示データ_i As cソート用_一覧表示データ_利用者キャッシュを継承 In ソート用_一覧表示データ_リスト
            r一覧表示データ_リスト.Add(wioソート用_一覧表示データ_i.一覧表示データ)
        Next
        Return r一覧表示データ_リスト
    End Function

    Private Class cソート用_一覧表示データ_利用者キャッシュを継承
        Inherits cCashRiyosya
        Public 一覧表示データ As c一覧表示_データクラス
    End Class

    ''' <summary>
    ''' Comparer on よみ in which Nothing sorts first. Its &lt; and &gt; follow the project's Option
    ''' Compare setting.
    ''' </summary>
    Public Class c一覧表示データ_ソート
        Implements System.Collections.Generic.IComparer(Of c一覧表示_データクラス)
        Public Function Compare(ByVal x As c一覧表示_データクラス, ByVal y As c一覧表示_データクラス) As Integer Implements System.Collections.Generic.IComparer(Of c一覧表示_データクラス).Compare
            If Not (x Is Nothing AndAlso y Is Nothing) Then

                If x Is Nothing AndAlso y IsNot Nothing Then
                    Return -1

                ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                    Return 1
                End If

                If x.よみ > y.よみ Then
                    Return 1
                ElseIf x.よみ < y.よみ Then
                    Return -1
                Else
                    Return 0
                End If
            Else
                Return 0
            End If
        End Function

    End Class


    ''' <summary>
    ''' After the base handling, the toggle is enabled and reset to both only for service kind 0 or
    ''' 13. Any other kind disables it, forces the first item, 介護のみ, and reloads through the toggle
    ''' handler.
    ''' </summary>
    Protected Overrides Sub 利用者リストForm_サービス種類ボタン_Clicking(sender As MyButton, ByRef isCancel As Boolean)
        MyBase.利用者リストForm_サービス種類ボタン_Clicking(sender, isCancel)


        If Me.m介護_医療_絞り込みトグル_ボタン IsNot Nothing Then
            Select Case Me.Optionサービス種類
                Case 0, 13

                    Me.m介護_医療_絞り込みトグル_ボタン.Enabled = True
                    Me.m介護_医療_絞り込みトグル_ボタン.SelectedIndex = -1
                Case Else
                    Me.m介護_医療_絞り込みトグル_ボタン.Enabled = False
                    Me.m介護_医療_絞り込みトグル_ボタン.SelectedIndex = 0
                    Call クライアントForm_btn介護_医療_絞り込みトグルボタンClick(Me.m介護_医療_絞り込みトグル_ボタン, Nothing)
            End Select
        End If
    End Sub
End Class
