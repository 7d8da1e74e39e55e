''' <summary>
''' Drives the welfare-equipment plan screen: it creates the client form, builds a data record over
''' the form's controls, and switches the screen between two layouts according to mData.エディション (1
''' selects makeSecondEditionScreen, any other value selects makeFirstEditionScreen). Data reaches
''' the screen through InvokeData2Screen and comes back through InvokeScreen2Data. Two row tables,
''' selected equipment and issues/goals, live as row controls in TableLayoutPanels; save, delete and
''' print push their rows back into the lists first. A new plan either starts empty or copies the
''' previous record and converts its fields to the chosen layout. NewEdition福祉用具 carries the layout
''' chosen in the new-plan dialog into InvokeData2Screen, and InvokeScreen2Data resets it.
''' </summary>
Public Class cサービス計画_提供サービス計画書_福祉用具 : Inherits Abstract画面_基本_計画書関連

    ''' <summary>
    ''' The constructor creates this form and hands it to Run. クライアントForm_Nothing releases the
    ''' reference, after which every screen-facing member here would fail.
    ''' </summary>
    Private WithEvents クライアントForm As fサービス計画_提供サービス計画書_福祉用具

    ''' <summary>
    ''' Tooltip shown on multi-line inputs: text boxes whose Tag has a non-empty fourth field, and
    ''' the text boxes inside both kinds of table rows.
    ''' </summary>
    Private toolTipString As String = "・複数行入力可" & Environment.NewLine & _
                                      "・右クリックで「履歴」「文例」等表示"
    ''' <summary>
    ''' One ToolTip instance is shared by every control that gets the hint, both at construction and
    ''' as rows are added later.
    ''' </summary>
    Private tt As New ToolTip()

    ''' <summary>
    ''' Width of the issues/goals scroll panel. It is restored when that table grows and needs a
    ''' vertical scrollbar, and it is reapplied by the edition-1 layout.
    ''' </summary>
    Private Const Const_Pnl課題と目標一覧_Width = 778
    Private Const Const_Pnl課題と目標一覧_Height = 303

    ''' <summary>
    ''' Size of the selected-equipment scroll panel. The height is the threshold used when a new row
    ''' is added; the width is restored when the scrollbar is needed.
    ''' </summary>
    Private Const Const_Pnl選定福祉用具一覧_Width = 738
    Private Const Const_Pnl選定福祉用具一覧_Height = 300

    ''' <summary>
    ''' Record currently on screen. It is built once in the constructor over the form's control
    ''' list, and every load, copy and save reads or fills this one instance.
    ''' </summary>
    Private mData As cデータ_サービス計画_提供サービス計画書_福祉用具

    ''' <summary>
    ''' X positions for the body/ADL rows: labels sit at 17 and their option panels or text boxes at
    ''' 100. Each layout method supplies the Y values; panels sit 5 pixels above their labels so the
    ''' two line up.
    ''' </summary>
    Private Const X_身体状況_Label As Integer = 17
    Private Const X_身体状況_Panel As Integer = 100


    ''' <summary>
    ''' Main table name. It is also used as the list query source, as the context-menu source for
    ''' text boxes, and when updating the user's latest plan number and date.
    ''' </summary>
    Public ReadOnly Property DB_TBL_NAME() As String
        Get
            Return "T_サービス計画_提供_福祉用具貸与個別援助計画書"
        End Get
    End Property

    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return Me.mData
        End Get
    End Property

    ''' <summary>
    ''' Drops the form reference only; the properties below return Nothing or throw once this has
    ''' run.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            ' Base-class code reaches the user panel on the form through this property.
            Return クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            ' Past-plan combo: the base class fills it from mViewList and reads its selection to
            ' load a record.
            Return Me.クライアントForm.cmb計画作成日
        End Get
    End Property


    ''' <summary>
    ''' Construction order matters. The form must exist before the combos are filled and handlers
    ''' attached. Run is told the form before the base class builds the control list from it.
    ''' Tooltips and context menus are set on that list before mData wraps it, and the edition-1
    ''' layout is applied last as the starting layout.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        Me.クライアントForm = New fサービス計画_提供サービス計画書_福祉用具()

        クライアントForm.pnl身体状況_ADL_固定.Location = New Point(0, 0)

        ' Fills the height and weight lists before AddHandler_Sub attaches their change and key
        ' handlers.
        s_InitVitalCmb()
        Me.AddHandler_Sub()

        ' Registers this form with Run and flags its load as done before the base class builds the
        ' control list.
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True
        '################################################
        Dim itemList As List(Of cItemData) = MyBase.CreateControlList()
        ' Runs on the list before mData is created, so the hint and menus are in place for every
        ' text box from the start.
        setToolTip(itemList)
        mData = New cデータ_サービス計画_提供サービス計画書_福祉用具(itemList, Me.DB_TBL_NAME)

        ' With no record loaded yet, the screen opens in the edition-1 layout; InvokeData2Screen
        ' later switches layout per record.
        Me.makeSecondEditionScreen()

    End Sub

    ''' <summary>
    ''' Walks the control list and, for each TextBox, adds the shared tooltip when its
    ''' comma-separated Tag has more than three parts and the fourth is not empty. For example, Tag
    ''' "a,b,c,d" gets the tooltip, while "a,b,c" or "a,b,c," does not. Every TextBox in the list
    ''' gets a context menu built from this table name and its DB item name, whether or not it got
    ''' the tooltip. ToString is called on the Tag directly, so each TextBox in the list is expected
    ''' to carry a Tag.
    ''' </summary>
    Private Sub setToolTip(ByRef itemList As List(Of cItemData))
        Dim textBox As TextBox
        For Each itd As cItemData In itemList
            If TypeOf itd.画面_コントロール Is TextBox Then
                textBox = itd.画面_コントロール

                ' Splits the Tag twice; the length check guards the index 3 read on the next line.
                If textBox.Tag.ToString.Split(","c).Length > 3 Then
                    If textBox.Tag.ToString.Split(","c)(3) <> "" Then
                        tt.SetToolTip(itd.画面_コントロール, Me.toolTipString)
                    End If
                End If

                ' A new menu object per text box, each bound to that box's DB item name.
                textBox.ContextMenuStrip = New cMy福祉用具ContextMenu(Me.DB_TBL_NAME, itd.DB_項目名, "")
            End If
        Next
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        MyBase.クライアントForm_Myプログラム開始()
    End Sub

#Region "Overrides"

    '試業所一覧・詳細の表示
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)

        ' The base class handles the selection first. If it leaves past plans in mViewList, the
        ' layout is left for InvokeData2Screen to choose from the record. With no past plans, the
        ' screen is reset to the edition-1 layout.
        MyBase.カテゴリ別共通リスト_Click(PK_Riyosya)

        If mViewList.Length > 0 Then
            Exit Sub
        End If

        Me.makeSecondEditionScreen()

    End Sub

    Public Overrides Sub クライアントForm_DataListSelected(sender As Object, e As EventArgs)

        ' The base class loads and displays the chosen record, which calls InvokeData2Screen here.
        MyBase.クライアントForm_DataListSelected(sender, e)

        ' For any record that is not edition 1, the floor and elevator controls are set again from
        ' the data. The elevator radios follow the stored text exactly: "有" checks one, "無" checks
        ' the other, and any other value leaves both unchecked.
        If Me.mData.エディション <> 1 Then

            クライアントForm.Txt階数.Text = Me.mData.住環境_階数
            クライアントForm.rdoエレベーター有.Checked = (Me.mData.住環境_エレベーター_有無 = "有")
            クライアントForm.rdoエレベーター無.Checked = (Me.mData.住環境_エレベーター_有無 = "無")

        End If

        ' Loading a record fills controls and fires change handlers; clearing the flag keeps a
        ' plain load from counting as an unsaved edit.
        IsUpdate = False

    End Sub

    ''' <summary>
    ''' Adds this screen's own handlers after the base class's. The four height and weight combos
    ''' get two handlers each: TextChanged marks the record dirty, and KeyDown filters keystrokes
    ''' through combo_ValueChanged.
    ''' </summary>
    Public Overrides Sub AddHandler_Sub()


        MyBase.AddHandler_Sub()

        With Me.クライアントForm
            ' Selected-equipment row buttons: add opens a picker dialog, while delete and the two
            ' move buttons act on m選択行_選定福祉用具.
            AddHandler .btn行追加.Click, AddressOf btn行追加Click
            AddHandler .btn行削除.Click, AddressOf btn行削除Click
            AddHandler .btn上移動.Click, AddressOf btn上移動Click
            AddHandler .btn下移動.Click, AddressOf btn下移動Click

            AddHandler .Btn最新の予定からの複写.Click, AddressOf Btn最新の予定からの複写_Click

            AddHandler .Rdo集合住宅.CheckedChanged, AddressOf Rdo集合住宅_CheckedChanged

            AddHandler .btn複写.Click, AddressOf btn複写_Click

            ' Issues/goals row buttons, parallel to the equipment ones but adding an empty row
            ' directly.
            AddHandler .btn課題目標_行追加.Click, AddressOf btn行追加_課題と目標Click
            AddHandler .btn課題目標_行削除.Click, AddressOf btn行削除_課題と目標Click
            AddHandler .btn課題目標_上へ移動.Click, AddressOf btn上移動_課題と目標Click
            AddHandler .btn課題目標_下へ移動.Click, AddressOf btn下移動_課題と目標Click


            'イベントハンドラーを追加
            For Each cmb As ComboBox In {.cmb身長, _
                                         .cmb身長_小数点第一位, _
                                         .cmb体重, _
                                         .cmb体重_小数点第一位}

                AddHandler cmb.TextChanged, AddressOf Event_値変更

                AddHandler cmb.KeyDown, AddressOf combo_ValueChanged

            Next

        End With


    End Sub


    ''' <summary>
    ''' Copies the selected user's current details from the cache back onto the form without saving;
    ''' see Load利用者情報.
    ''' </summary>
    Private Sub btn複写_Click(sender As Object, e As EventArgs)

        Load利用者情報(mFirstCare_共通情報.Selected利用者Key)

    End Sub

    ''' <summary>
    ''' The elevator panel and the floor box are usable only while the apartment option is checked.
    ''' Unchecking it also empties the floor and clears both elevator radios, so a non-apartment
    ''' entry carries no floor or elevator value into InvokeScreen2Data.
    ''' </summary>
    Private Sub Rdo集合住宅_CheckedChanged(sender As Object, e As EventArgs)
        With Me.クライアントForm

            .p_エレベーター有無.Enabled = .Rdo集合住宅.Checked

            If .Rdo集合住宅.Checked = False Then

                .Txt階数.Text = ""
                .rdoエレベーター有.Checked = False
                .rdoエレベーター無.Checked = False


            End If

            .Txt階数.Enabled = .Rdo集合住宅.Checked


        End With


    End Sub

    ''' <summary>
    ''' New-plan flow: unsaved edits are saved first, then the dialog decides between an empty plan
    ''' and a copy of the current record. The empty path clears data, shows it, and enables the
    ''' controls. The copy path clears the update key so the record saves as new, then converts it
    ''' with 新規作成のデータ複写後の処理. Both paths then disable printing and the past-plan list and select
    ''' index 0 for mSelIndex.
    ''' </summary>
    Public Overrides Sub Click_新規ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' A True result means the user declined to continue; nothing is changed.
        If (Me.新規ボタンClick時_判定) Then
            Exit Sub    'ユーザーが続行を拒否
        End If

        Me.Is複写 = False
        ' Preset to success so that, when there is nothing to save, the status check below passes
        ' without calling save.
        Me.mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功

        If Me.IsUpdate Then
            ' Click_保存ボタン updates mClick保存ボタン_ステータス; any other outcome than success or
            ' user-continue skips the rest of the method.
            Me.Click_保存ボタン(Nothing, Nothing)
        End If

        '項目初期化 → 初期値セット → 項目有効化
        If Me.mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザが処理続行 OrElse _
           Me.mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功 Then


            ' The dialog gets the number of past plans.
            Dim f As New d島村_新規作成_基本Dlg(Me.画面_DataSelectList.Items.Count)

            Dim isNew As Boolean = True

            ' When the record on screen is edition 1, the dialog is told so through
            ' is福祉用具SecondEdition.
            If Me.mData.エディション = 1 Then
                f.is福祉用具SecondEdition = True
            End If

            If (f.ShowDialog = System.Windows.Forms.DialogResult.OK) Then
                NewDate = f.新規作成日
                NewK1Data = f.新規_計画書1データ
                NewService = f.新規サービス種類
                ' An unchecked format box means the edition-1 layout. The flag is read later by
                ' 新規作成のデータ複写後の処理 and InvokeData2Screen.
                NewEdition福祉用具 = (f.chk福祉用具様式.Checked = False)

                ' RadioButton2 chooses copying the current record instead of starting empty.
                If f.RadioButton2.Checked Then
                    isNew = False
                End If

            Else
                Exit Sub    'キャンセル時処理終了
            End If


            ' Empty plan: clear the data, show the empty record (which picks the layout from
            ' NewEdition福祉用具), enable the inputs, and disable new, save and delete until the plan
            ' exists.
            If (isNew) Then

                'データを初期化
                Me.InvokeClearData()
                Me.InvokeData2Screen()

                '画面の初期状態（新規作成状態）
                Me.初期状態_コントロール全有効化(True, m無視するコントロール)

                Me.SetForm新規ボタン(False)
                Me.SetForm保存ボタン(False)
                Me.SetForm削除ボタン(False)

            Else

                ' Copy path: mData still holds the record that was on screen, and it becomes the
                ' new plan after conversion.
                Me.Is複写 = True

                If f.chk福祉用具様式.Checked = False Then
                    If Me.mData.エディション = 0 Then
                        ' Warns only when an edition-0 record is copied into the edition-1 layout
                        ' and its 特記事項 would take more than two printed lines; is特記事項_縮小 has the
                        ' counting rule.
                        If Me.is特記事項_縮小(Me.mData.特記事項) = True Then
                            If NewEdition福祉用具 Then
                                MsgBox("介護環境 特記事項の字数または行数が多いため、" & Environment.NewLine & _
                                         "帳票出力時に文字を縮小します。")
                            End If


                        End If


                    End If
                End If


                '前回の過去データを複写する → データ全体に異常はない旨の表示
                Me.Getデータ_基本().更新キー = ""

                '新規作成時のデータ再設定処理（前回の過去データを複写する時）
                新規作成のデータ複写後の処理()

                ' Save stays enabled on this path, unlike the empty path, because the copied data
                ' is marked dirty below.
                Me.SetForm新規ボタン(False)
                Me.SetForm削除ボタン(False)

            End If

            'ここからは、共通部分
            'ユーザーフォームの印刷ボタン制御
            Me.SetForm印刷ボタン(False)

            '画面入力項目
            Me.画面_DataSelectList.Enabled = False
            ' Deselects the past-plan list so no stored record appears selected while the new one
            ' is edited.
            Me.画面_DataSelectList.SelectedIndex = -1

            ' A copy is marked dirty at once. An empty plan goes through 新規作成時の処理, which loads
            ' defaults and sets the dirty flag itself.
            If (Me.Is複写) Then
                Me.IsUpdate = True
            Else
                Me.新規作成時の処理()
            End If

            '過去データリストの選択インデックス
            Me.mSelIndex = 0

            Me.Invoke新規ボタンクリック後の処理()

        End If


    End Sub

    ''' <summary>
    ''' Estimates printed lines for a text: one per newline-separated segment, plus one extra per
    ''' further 21 characters in that segment, found with Floor((length - 1) / 21). A segment of 21
    ''' characters adds 0, 22 adds 1, and 43 adds 2. Examples: a single 43-character segment gives 1
    ''' + 2 = 3 lines, so True. Segments of 22 and 5 characters give 2 + 1 + 0 = 3, so True. "abc"
    ''' gives 1, so False. An empty string gives 1 + Floor(-1/21) = 0, so False. More than two lines
    ''' returns True.
    ''' </summary>
    Private Function is特記事項_縮小(ByVal str As String) As Boolean

        '行数の計算
        Dim lineLength As Integer
        ' Characters per printed line assumed by the wrap estimate.
        Dim Str_WordWrap_KakedasiLengh As Integer = 21

        Dim words() As String = str.Split({Environment.NewLine}, StringSplitOptions.None)
        lineLength = words.Length

        For i As Integer = 0 To words.Length - 1
            ' "/" here is floating-point division; Math.Floor returns a Double that is narrowed
            ' back into the Integer sum.
            lineLength = lineLength + Math.Floor((words(i).Length - 1) / Str_WordWrap_KakedasiLengh)
        Next

        If (lineLength > 2) Then
            Return True

        Else
            Return False

        End If


    End Function


    Public Overrides Sub Click_保存ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Table rows hold their edits in their own controls, so each row is written back to its
        ' data item, with its current 1-based position, before the base class saves.
        Me.選定福祉用具_行InvokeScreen2Data()
        Me.課題と目標_行InvokeScreen2Data()

        MyBase.Click_保存ボタン(sender, e)


    End Sub

    Public Overrides Sub Click_削除ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Rows are flushed here too, so the base delete works on row data that matches the screen.
        Me.選定福祉用具_行InvokeScreen2Data()
        Me.課題と目標_行InvokeScreen2Data()

        MyBase.Click_削除ボタン(sender, e)

    End Sub


    Public Overrides Sub bc保存成功()

        ' Keeps the current list position, if any, so the rebuilt list below can return to the
        ' same entry.
        If Me.画面_DataSelectList.SelectedIndex > -1 Then
            Me.mSelIndex = Me.画面_DataSelectList.SelectedIndex
        End If

        Me.InvokeMakeList()

    End Sub


    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", _
                               Optional ByVal key1 As String = "", _
                               Optional ByVal key2 As String = "", _
                               Optional ByVal key3 As String = "", _
                               Optional ByVal key4 As String = "", _
                               Optional ByVal orderStr As String = "")

        ' Every parameter is ignored. The list always holds this user's plans ordered by 計画書番号
        ' descending, so the highest plan number comes first.
        mViewList = cデータ_基本.MakeList(Of cデータ_サービス計画_提供サービス計画書_福祉用具)(Me.DB_TBL_NAME, String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key), "[計画書番号] desc")
        MyBase.InvokeMakeList("", "", "", "", "")


    End Sub

    Public Overrides Function InvokeMakeListData(d As cデータ_基本) As cComboData

        Dim k As cデータ_サービス計画_提供サービス計画書_福祉用具 = CType(d, cデータ_サービス計画_提供サービス計画書_福祉用具)

        ' Combo text is the plan number padded to two digits, a space, and the creation date in
        ' Japanese era form; for example, plan 3 becomes "03 " followed by the date. The hidden
        ' key is the record's update key.
        Return New cComboData(k.計画書番号.ToString("00") & " " & fc.d日付関係.和暦YMD(k.作成日), k.更新キー)

    End Function


    Public Overrides Sub 利用者リスト更新()

        ' Writes the user's latest plan number and creation date from this table into the user
        ' record's columns, by the column names given here.
        mBrivariaModule.利用者個人_計画書作成日_update(Me.DB_TBL_NAME, _
                                               "計画書番号", "福祉用具貸与計画書_最新作成番号", _
                                               "作成日", "福祉用具貸与計画書_最新作成日")

        MyBase.利用者リスト更新()

    End Sub

    ''' <summary>
    ''' Defaults for an empty new plan. It copies user details onto the form, sets the author combo
    ''' to the logged-in user, fills the selected-equipment list from the monthly schedule, and
    ''' rebuilds both tables. It ends dirty so these defaults count as unsaved changes.
    ''' </summary>
    Public Overrides Sub 新規作成時の処理()

        Me.Load利用者情報(mFirstCare_共通情報.Selected利用者Key)

        '作成者をログインユーザにする
        For Each item In Me.クライアントForm.ComboBox1.Items
            If CType(item, cComboData).内部キー = PropRes.LoginUserId Then
                Me.クライアントForm.ComboBox1.Text = PropRes.LoginUserName
                Exit For
            End If

        Next


        '選定福祉用具をロードしておく
        Me.mData.選定福祉用具リスト.Clear()
        Me.mData.選定福祉用具リスト.LoadDataBy月間個人予定(mFirstCare_共通情報.Selected利用者Key)
        Me.選定福祉用具_Load(Me.mData.選定福祉用具リスト)
        '課題と目標をロードしておく（２／２追加）
        Me.課題と目標_Load(Me.mData.課題と目標リスト)

        Me.IsUpdate = True

    End Sub

    ''' <summary>
    ''' Edition-0 layout. It removes the intention and issues/goals tabs, restores the usage-goal
    ''' tab, and swaps labels and titles to this format's wording. It lays out the ADL rows 25
    ''' pixels apart and hides rows used only by edition 1. It clears option groups with no stored
    ''' value, places the side group boxes, and switches to this format's note and feelings text
    ''' boxes. Each tab change checks first, so calling this repeatedly is harmless.
    ''' </summary>
    Private Sub makeFirstEditionScreen()

        With Me.クライアントForm

            Dim _原本本人 As TabPage

            ' Remembers the open tab before tabs are removed, so it can be reopened afterwards if
            ' it still exists.
            _原本本人 = .Tab福祉用具計画書.SelectedTab

            'ほかのタブも同様にする

            .pnl身体状況ADL.AutoScrollPosition = New Point(0, 0)

            If .Tab福祉用具計画書.TabPages.Contains(.Tab意欲意向) = True Then
                .Tab福祉用具計画書.TabPages.Remove(.Tab意欲意向)
            End If

            If .Tab福祉用具計画書.TabPages.Contains(.Tab課題目標) = True Then
                .Tab福祉用具計画書.TabPages.Remove(.Tab課題目標)
            End If

            If .Tab福祉用具計画書.TabPages.Contains(.Tab福祉用具利用目標) = False Then
                ' Insert at index 6 needs at least six pages left after the removals above.
                .Tab福祉用具計画書.TabPages.Insert(6, .Tab福祉用具利用目標)
            End If

            .Tbl選定福祉用具一覧.ColumnStyles(0).Width = 719
            .Pnl選定福祉用具一覧.Width = Const_Pnl選定福祉用具一覧_Width

            '２番目に表示するタブを選択しておく
            If .Tab福祉用具計画書.Contains(_原本本人) Then
                .Tab福祉用具計画書.SelectedTab = _原本本人

            Else
                .Tab福祉用具計画書.SelectedIndex = 0

            End If

            .grp福祉用具専門相談員.Text = "作成者"
            .lblTitle1.Text = "※福祉用具個別援助計画書は、『一般社団法人　全国福祉用具専門相談員協会』"
            .lblTitle2.Text = "「ふくせん福祉用具個別援助計画書」「ふくせんモニタリングシート」に準拠しています。"

            .lbl介護度.Text = "介護度"
            .lbl居宅介護支援事業所名.Text = "支援事業所"

            .lblFAX.Visible = True
            .MyTel2.Visible = True
            .MyTel2.Enabled = True

            ' ADL rows stack 25 pixels apart, with labels from Y 70 and panels from Y 65. The 一部介助
            ' option is hidden in this layout.
            Me.setControl(.lbl寝返り, X_身体状況_Label, 70, True)
            Me.setControl(.p_寝返り, X_身体状況_Panel, 65, True)
            Me.setControl(.rb_寝返り_一部介助, False)
            Me.setControl(.lbl起き上がり, X_身体状況_Label, 95, True)
            Me.setControl(.p_起き上がり, X_身体状況_Panel, 90, True)
            Me.setControl(.rb_起き上がり_一部介助, False)
            Me.setControl(.lbl立ち上がり, X_身体状況_Label, 120, True)
            Me.setControl(.p_立ち上がり, X_身体状況_Panel, 115, True)
            Me.setControl(.rb_立ち上がり_一部介助, False)
            Me.setControl(.lbl歩行, X_身体状況_Label, 145, True)
            Me.setControl(.p_歩行, X_身体状況_Panel, 140, True)
            Me.setControl(.rb_歩行_一部介助, False)
            Me.setControl(.lbl移乗, X_身体状況_Label, 170, True)
            Me.setControl(.p_移乗, X_身体状況_Panel, 165, True)
            Me.setControl(.lbl座位, X_身体状況_Label, 195, True)
            Me.setControl(.p_座位, X_身体状況_Panel, 190, True)
            Me.setControl(.lbl移動, X_身体状況_Label, 220, True)
            Me.setControl(.p_移動, X_身体状況_Panel, 215, True)
            Me.setControl(.lbl排泄, X_身体状況_Label, 245, True)
            Me.setControl(.p_排泄, X_身体状況_Panel, 240, True)
            Me.setControl(.lbl入浴, X_身体状況_Label, 270, True)
            Me.setControl(.p_入浴, X_身体状況_Panel, 265, True)
            ' The Y of 300 continues the 25-pixel step for labels, and its panel sits at 295.
            Me.setControl(.lblその他, X_身体状況_Label, Const_Pnl選定福祉用具一覧_Height, True)
            Me.setControl(.txt身体状況ADL_その他, X_身体状況_Panel, 295, True)
            Me.setControl(.lbl疾病, X_身体状況_Label, 340, True)
            Me.setControl(.txt身体状況ADL_疾病, X_身体状況_Panel, 335, True)
            .lbl麻痺.Text = "麻痺"
            Me.setControl(.lbl麻痺, X_身体状況_Label, 380, True)
            Me.setControl(.txt身体状況ADL_麻痺, X_身体状況_Panel, 375, True)
            ' These rows exist only in the edition-1 layout. Passing False hides and disables
            ' them; the 0, 0 position is ignored because setControl moves only controls it shows.
            Me.setControl(.lbl屋内歩行, 0, 0, False)
            Me.setControl(.p_屋内歩行, 0, 0, False)
            Me.setControl(.lbl屋外歩行, 0, 0, False)
            Me.setControl(.pnl屋外歩行, 0, 0, False)
            Me.setControl(.lbl食事, 0, 0, False)
            Me.setControl(.pnl食事, 0, 0, False)
            Me.setControl(.lbl更衣, 0, 0, False)
            Me.setControl(.pnl更衣, 0, 0, False)
            Me.setControl(.lbl意思の伝達, 0, 0, False)
            Me.setControl(.pnl意思の伝達, 0, 0, False)

            Me.setControl(.lbl視覚聴覚, 0, 0, False)
            Me.setControl(.txt身体状況ADL_視覚聴覚, 0, 0, False)

            .grp日常生活自立度判定基準.Enabled = False
            .grp日常生活自立度判定基準.Visible = False
            Me.setControl(.lbl特記事項, 0, 0, False)
            Me.setControl(.txt身体状況ADL_特記事項, 0, 0, False)

            '下記の項目は使う場合使わない場合、両方存在する様式。使わない時は、ひとつ目としてTabStopをつけてｄデフォルトの選択にする。
            If mData.身体状況ADL_寝返り = "" Then
                SetTabStop(.p_寝返り)
            End If
            If mData.身体状況ADL_起き上がり = "" Then
                SetTabStop(.p_起き上がり)
            End If
            If mData.身体状況ADL_立ち上がり = "" Then
                SetTabStop(.p_立ち上がり)
            End If
            If mData.身体状況ADL_歩行 = "" Then
                SetTabStop(.p_歩行)
            End If
            If mData.身体状況ADL_移乗 = "" Then
                SetTabStop(.p_移乗)
            End If
            If mData.身体状況ADL_座位 = "" Then
                SetTabStop(.p_座位)
            End If
            If mData.身体状況ADL_移動 = "" Then
                SetTabStop(.p_移動)
            End If
            If mData.身体状況ADL_排泄 = "" Then
                SetTabStop(.p_排泄)
            End If
            If mData.身体状況ADL_入浴 = "" Then
                SetTabStop(.p_入浴)
            End If

            .lbl本人との続柄.Text = "ご本人との続柄"
            .lbl相談内容.Text = "ご相談内容"

            ' Two columns of group boxes: the left at X 15, the right at X 408. The tab order
            ' below runs down the left column, then the right.
            Me.setControl(.grp他のサービス利用状況, 15, 21, True)
            Me.setControl(.gb_家族主介護者, 15, 105, True)
            Me.setControl(.gb_特記事項, 408, 105, True)
            Me.setControl(.gb_利用福祉用具, 15, 171, True)
            Me.setControl(.gb_自立度, 15, 254, True)
            Me.setControl(.gb_本人の気持ち, 408, 205, True)

            .lbl特記事項_注意.Visible = False

            .grp他のサービス利用状況.TabIndex = 1
            .gb_家族主介護者.TabIndex = 2
            .gb_利用福祉用具.TabIndex = 3
            .gb_自立度.TabIndex = 4
            .gb_特記事項.TabIndex = 5
            .gb_本人の気持ち.TabIndex = 6

            ' The intention group and, below, the issues/goals panel exist only in the edition-1
            ' layout.
            Me.setControl(.gb_利用者の意欲意向, 0, 0, False)

            .gp_居住サービス計画_本人家族生活意向.Text = "ご本人及びご家族の生活に対する意向"
            .lbl居住サービス計画_本人.Text = "ご本人"
            .lbl居住サービス計画_家族.Text = "ご家族"

            Me.setControl(.gb_生活全般の解決すべき課題, 471, 22, True)

            If mData.ご本人の気持ち_確認状態 = "" Then
                Me.SetTabStop(.p_本人の気持ち)
            End If

            If mData.住環境_住居 = "" Then
                Me.SetTabStop(.p_住居)
            End If
            If mData.住環境_エレベーター_有無 = "" Then
                Me.SetTabStop(.p_エレベーター有無)
            End If

            ' The delivery-date group appears only in this layout; copying into edition 1 resets
            ' its date.
            .grp納入予定日.Enabled = True
            .grp納入予定日.Visible = True

            Me.setControl(.pnl課題目標, 0, 0, False)

            ' This layout uses txt留意点 for notes. The edition-1 box is disabled and emptied, so
            ' InvokeScreen2Data reads the notes from one box only.
            Me.setControl(.txt福祉用具利用目標, 15, 44, True)
            .txt留意点.Enabled = True
            .txt留意点.Visible = True
            .txt留意事項_New.Enabled = False
            .txt留意事項_New.Visible = False
            .txt留意事項_New.Text = ""

            Dim count As Integer = 0

            ' Sets the DB length of two items; the loop stops once both are found. Each length is
            ' twice the character limit set below: 168 gives 336 and 486 gives 972. When the
            ' stored text is already longer than this layout's limit, the edition-1 lengths of 384
            ' and 1296 are kept instead.
            For Each k As cItemData In mData.ItemList
                If k.DB_項目名 = "ご本人の気持ち_内容" Then
                    If mData.ご本人の気持ち_内容.Length > 168 Then
                        k.DB_長さ = 384
                    Else
                        k.DB_長さ = 336
                    End If
                    count = count + 1
                ElseIf k.DB_項目名 = "留意点" Then
                    If Me.mData.留意点.Length > 486 Then
                        k.DB_長さ = 1296
                    Else
                        k.DB_長さ = 972
                    End If
                    count = count + 1
                End If
                If count > 1 Then
                    Exit For
                End If
            Next

            ' MaxLength limits typing only; text assigned from data can stay longer than these
            ' limits.
            .txtご本人の気持ち_内容.MaxLength = 168
            .txt留意点.MaxLength = 486

        End With

    End Sub

    ''' <summary>
    ''' Edition-1 layout, the mirror of makeFirstEditionScreen. It drops the usage-goal tab, inserts
    ''' the intention tab at index 4 and the issues/goals tab at index 6, and shows the 一部介助
    ''' options. The ADL rows run 25 pixels apart from Y 65 to 365, then 40 pixels apart for the
    ''' vision, illness and paralysis text rows. The independence group and 特記事項 go below them. It
    ''' hides the single 歩行 and その他 rows and switches to the edition-1 feelings and notes boxes.
    ''' </summary>
    Private Sub makeSecondEditionScreen()

        With Me.クライアントForm
            'スクロールバー位置を初期化、また、行ごとスクロールできるようにする

            .pnl身体状況ADL.AutoScrollPosition = New Point(0, 0)

            Dim _原本本人 As TabPage

            _原本本人 = .Tab福祉用具計画書.SelectedTab

            If .Tab福祉用具計画書.TabPages.Contains(.Tab福祉用具利用目標) = True Then
                .Tab福祉用具計画書.TabPages.Remove(.Tab福祉用具利用目標)
            End If

            If .Tab福祉用具計画書.TabPages.Contains(.Tab意欲意向) = False Then
                ' The intention tab is inserted before the issues/goals tab, so that the second
                ' insert at index 6 lands after it.
                .Tab福祉用具計画書.TabPages.Insert(4, .Tab意欲意向)
            End If
            If .Tab福祉用具計画書.TabPages.Contains(.Tab課題目標) = False Then
                .Tab福祉用具計画書.TabPages.Insert(6, .Tab課題目標)
            End If
            .Tbl課題と目標一覧.ColumnStyles(0).Width = 671
            .Pnl課題と目標一覧.Width = Const_Pnl課題と目標一覧_Width
            .Tbl選定福祉用具一覧.ColumnStyles(0).Width = 719
            .Pnl選定福祉用具一覧.Width = Const_Pnl選定福祉用具一覧_Width


            '２番目に表示するタブを選択しておく
            If .Tab福祉用具計画書.Contains(_原本本人) Then
                .Tab福祉用具計画書.SelectedTab = _原本本人

            Else
                .Tab福祉用具計画書.SelectedIndex = 0

            End If

            .grp福祉用具専門相談員.Text = "福祉用具専門相談員名"
            .lblTitle1.Text = "※福祉用具サービス計画書は、『一般社団法人　全国福祉用具専門相談員協会』"
            .lblTitle2.Text = "「ふくせん福祉用具サービス計画書」「ふくせんモニタリングシート」に準拠しています。"

            .lbl介護度.Text = "要介護度"
            .lbl居宅介護支援事業所名.Text = "居宅介護支援事業所名"


            .lblFAX.Visible = False
            .MyTel2.Visible = False
            .MyTel2.Enabled = False

            Me.setControl(.lbl寝返り, X_身体状況_Label, 70, True)
            Me.setControl(.p_寝返り, X_身体状況_Panel, 65, True)
            Me.setControl(.rb_寝返り_一部介助, True)
            Me.setControl(.lbl起き上がり, X_身体状況_Label, 95, True)
            Me.setControl(.p_起き上がり, X_身体状況_Panel, 90, True)
            Me.setControl(.rb_起き上がり_一部介助, True)
            Me.setControl(.lbl立ち上がり, X_身体状況_Label, 120, True)
            Me.setControl(.p_立ち上がり, X_身体状況_Panel, 115, True)
            Me.setControl(.rb_立ち上がり_一部介助, True)
            Me.setControl(.lbl移乗, X_身体状況_Label, 145, True)
            Me.setControl(.p_移乗, X_身体状況_Panel, 140, True)
            Me.setControl(.lbl座位, X_身体状況_Label, 170, True)
            Me.setControl(.p_座位, X_身体状況_Panel, 165, True)
            ' Indoor and outdoor walking take the place of the single 歩行 row; 新規作成のデータ複写後の処理
            ' copies an old 歩行 value into both.
            Me.setControl(.lbl屋内歩行, X_身体状況_Label, 195, True)
            Me.setControl(.p_屋内歩行, X_身体状況_Panel, 190, True)
            Me.setControl(.lbl屋外歩行, X_身体状況_Label, 220, True)
            Me.setControl(.pnl屋外歩行, X_身体状況_Panel, 215, True)
            Me.setControl(.lbl移動, X_身体状況_Label, 245, True)
            Me.setControl(.p_移動, X_身体状況_Panel, 240, True)
            Me.setControl(.lbl排泄, X_身体状況_Label, 270, True)
            Me.setControl(.p_排泄, X_身体状況_Panel, 265, True)
            Me.setControl(.lbl入浴, X_身体状況_Label, 295, True)
            Me.setControl(.p_入浴, X_身体状況_Panel, 290, True)
            Me.setControl(.lbl食事, X_身体状況_Label, 320, True)
            Me.setControl(.pnl食事, X_身体状況_Panel, 315, True)
            Me.setControl(.lbl更衣, X_身体状況_Label, 345, True)
            Me.setControl(.pnl更衣, X_身体状況_Panel, 340, True)
            Me.setControl(.lbl意思の伝達, X_身体状況_Label, 370, True)
            Me.setControl(.pnl意思の伝達, X_身体状況_Panel, 365, True)

            ' The text rows after the option rows are spaced 40 pixels apart instead of 25.
            Me.setControl(.lbl視覚聴覚, X_身体状況_Label, 410, True)
            Me.setControl(.txt身体状況ADL_視覚聴覚, X_身体状況_Panel, 405, True)

            Me.setControl(.lbl疾病, X_身体状況_Label, 450, True)
            Me.setControl(.txt身体状況ADL_疾病, X_身体状況_Panel, 445, True)
            .lbl麻痺.Text = "麻痺・筋力低下"
            Me.setControl(.lbl麻痺, X_身体状況_Label, 490, True)
            Me.setControl(.txt身体状況ADL_麻痺, X_身体状況_Panel, 485, True)

            ' The independence group is placed under the paralysis row at the label X, and the
            ' 特記事項 row follows it at Y 645.
            .grp日常生活自立度判定基準.Location = New Point(X_身体状況_Label, 530)
            .grp日常生活自立度判定基準.Enabled = True
            .grp日常生活自立度判定基準.Visible = True

            Me.setControl(.lbl特記事項, X_身体状況_Label, 650, True)
            Me.setControl(.txt身体状況ADL_特記事項, X_身体状況_Panel, 645, True)

            Me.setControl(.lbl歩行, 0, 0, False)
            Me.setControl(.p_歩行, 0, 0, False)
            Me.setControl(.lblその他, 0, 0, False)
            Me.setControl(.txt身体状況ADL_その他, 0, 0, False)

            '下記の項目は使う場合使わない場合、両方存在する様式。使わない時は、ひとつ目としてTabStopをつけてｄデフォルトの選択にする。
            If mData.身体状況ADL_寝返り = "" Then
                Me.SetTabStop(.p_寝返り)
            End If
            If mData.身体状況ADL_起き上がり = "" Then
                Me.SetTabStop(.p_起き上がり)
            End If
            If mData.身体状況ADL_立ち上がり = "" Then
                Me.SetTabStop(.p_立ち上がり)
            End If
            If mData.身体状況ADL_移乗 = "" Then
                Me.SetTabStop(.p_移乗)
            End If
            If mData.身体状況ADL_座位 = "" Then
                Me.SetTabStop(.p_座位)
            End If

            ' The extra edition-1 option groups follow the same rule: an empty stored value clears
            ' the group and sets the first option as its tab stop.
            If mData.身体状況ADL_屋内歩行 = "" Then
                Me.SetTabStop(.p_屋内歩行)
            End If

            If mData.身体状況ADL_屋外歩行 = "" Then
                Me.SetTabStop(.pnl屋外歩行)
            End If

            If mData.身体状況ADL_移動 = "" Then
                Me.SetTabStop(.p_移動)
            End If
            If mData.身体状況ADL_排泄 = "" Then
                Me.SetTabStop(.p_排泄)
            End If
            If mData.身体状況ADL_入浴 = "" Then
                Me.SetTabStop(.p_入浴)
            End If

            If mData.身体状況ADL_食事 = "" Then
                Me.SetTabStop(.pnl食事)
            End If

            If mData.身体状況ADL_更衣 = "" Then
                Me.SetTabStop(.pnl更衣)
            End If

            If mData.身体状況ADL_意思の伝達 = "" Then
                Me.SetTabStop(.pnl意思の伝達)
            End If

            .lbl本人との続柄.Text = "利用者との続柄"
            .lbl相談内容.Text = "相談内容"

            ' One column at X 15. The independence and feelings groups are hidden because this
            ' layout shows those fields in other controls.
            Me.setControl(.gb_家族主介護者, 15, 21, True)
            Me.setControl(.grp他のサービス利用状況, 15, 100, True)
            Me.setControl(.gb_利用福祉用具, 15, 195, True)
            Me.setControl(.gb_特記事項, 15, 290, True)
            Me.setControl(.gb_自立度, 0, 0, False)
            Me.setControl(.gb_本人の気持ち, 0, 0, False)

            .lbl特記事項_注意.Visible = True

            .gb_家族主介護者.TabIndex = 1
            .grp他のサービス利用状況.TabIndex = 2
            .gb_利用福祉用具.TabIndex = 3
            .gb_特記事項.TabIndex = 4


            Me.setControl(.gb_利用者の意欲意向, 15, 15, True)

            .gp_居住サービス計画_本人家族生活意向.Text = "利用者及び家族の生活に対する意向"
            .lbl居住サービス計画_本人.Text = "利用者"
            .lbl居住サービス計画_家族.Text = "家族"

            Me.setControl(.gb_生活全般の解決すべき課題, 0, 0, False)

            If mData.ご本人の気持ち_確認状態 = "" Then
                ' This layout uses the _new option panel for the feelings confirmation.
                Me.SetTabStop(.p_本人の気持ち_new)
            End If

            If mData.住環境_住居 = "" Then
                Me.SetTabStop(.p_住居)
            End If
            If mData.住環境_エレベーター_有無 = "" Then
                Me.SetTabStop(.p_エレベーター有無)
            End If

            ' Shows the issues/goals panel. The 0, 0 passed here is applied, because setControl
            ' moves any control it shows.
            Me.setControl(.pnl課題目標, 0, 0, True)

            .grp納入予定日.Enabled = False
            .grp納入予定日.Visible = False

            ' The usage-goal text and the old notes box are hidden and the old box is emptied;
            ' InvokeScreen2Data reads notes from txt留意事項_New in this edition.
            Me.setControl(.txt福祉用具利用目標, 0, 0, False)
            .txt留意点.Enabled = False
            .txt留意点.Visible = False
            .txt留意点.Text = ""

            .txt留意事項_New.Enabled = True
            .txt留意事項_New.Visible = True

            Dim count As Integer = 0

            ' Both items get the larger DB lengths unconditionally: 384 and 1296, twice the 192
            ' and 648 character limits below.
            For Each k As cItemData In mData.ItemList
                If k.DB_項目名 = "ご本人の気持ち_内容" Then

                    k.DB_長さ = 384
                    count = count + 1
                ElseIf k.DB_項目名 = "留意点" Then

                    k.DB_長さ = 1296
                    count = count + 1
                End If
                If count > 1 Then
                    Exit For
                End If
            Next

            .txt_意欲意向_ご本人の気持ち_内容.MaxLength = 192
            .txt留意事項_New.MaxLength = 648


        End With
    End Sub

    ''' <summary>
    ''' Unchecks every radio that is a direct child of the panel and sets TabStop on the one whose
    ''' TabIndex is 0. Radios in nested containers are not reached, and TabStop on the other radios
    ''' is left unchanged. The panel argument is passed ByRef, but the method does not replace it.
    ''' </summary>
    Private Sub SetTabStop(ByRef pnl As Panel)

        For Each c As Control In pnl.Controls

            If TypeOf c Is RadioButton Then

                CType(c, RadioButton).Checked = False

                If CType(c, RadioButton).TabIndex = 0 Then
                    CType(c, RadioButton).TabStop = True
                End If

            End If

        Next

    End Sub

    ''' <summary>
    ''' After the base handling, when a radio becomes checked inside a Panel, every other radio in
    ''' that panel loses TabStop. Tabbing into the group then lands on the checked option.
    ''' Unchecking a radio changes nothing here.
    ''' </summary>
    Public Overrides Sub Event_値変更(ByVal sender As Object, ByVal e As System.EventArgs)

        MyBase.Event_値変更(sender, e)

        If TypeOf sender Is RadioButton Then

            Dim rb As RadioButton = sender

            Dim pnl As Control
            pnl = rb.Parent

            If rb.Checked = True Then
                If TypeOf pnl Is Panel Then
                    For Each r As Control In pnl.Controls

                        If TypeOf r Is RadioButton Then
                            If r.Equals(rb) = False Then
                                CType(r, RadioButton).TabStop = False
                            End If

                        End If
                    Next

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The setControl overloads show and enable a control, or hide and disable it, in one call. The
    ''' position is applied only when showing, so the 0, 0 passed for hidden controls has no effect
    ''' and they keep their last location.
    ''' </summary>
    Private Sub setControl(ByRef control As Label, ByVal x As Integer, ByVal y As Integer, ByVal enabledAndVisible As Boolean)

        control.Enabled = enabledAndVisible
        control.Visible = enabledAndVisible
        If enabledAndVisible Then
            control.Location = New Point(x, y)
        End If


    End Sub
    Private Sub setControl(ByRef control As Panel, ByVal x As Integer, ByVal y As Integer, ByVal enabledAndVisible As Boolean)

        control.Enabled = enabledAndVisible
        control.Visible = enabledAndVisible
        If enabledAndVisible Then
            control.Location = New Point(x, y)
        End If


    End Sub
    Private Sub setControl(ByRef control As TextBox, ByVal x As Integer, ByVal y As Integer, ByVal enabledAndVisible As Boolean)

        control.Enabled = enabledAndVisible
        control.Visible = enabledAndVisible
        If enabledAndVisible Then
            control.Location = New Point(x, y)
        End If

    End Sub

    ''' <summary>
    ''' Radio overload with no position: the 一部介助 options keep their designer placement and are only
    ''' shown or hidden.
    ''' </summary>
    Private Sub setControl(ByRef control As MyRadioButton, ByVal enabledAndVisible As Boolean)

        control.Enabled = enabledAndVisible
        control.Visible = enabledAndVisible

    End Sub

    Private Sub setControl(ByRef control As GroupBox, ByVal x As Integer, ByVal y As Integer, ByVal enabledAndVisible As Boolean)

        control.Enabled = enabledAndVisible
        control.Visible = enabledAndVisible
        If enabledAndVisible Then
            control.Location = New Point(x, y)
        End If


    End Sub

    ''' <summary>
    ''' Fills the care level, insurance validity, address, phones, support office and care manager
    ''' from the cached user data. It then sets the plan and change dates to NewDate on the data and
    ''' the form. The insurer record is fetched for a far-future reference date.
    ''' </summary>
    Public Sub Load利用者情報(ByVal 利用者Key As String)
        Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(利用者Key)
        Dim 保険者 As cCashHokensyo = 利用者.GetHokensyoInf(#12/31/2099#)


        With Me.クライアントForm

            '要介護度、基本情報

            .cmb要介護度.Text = 保険者.Yokaigodo
            .Date有効FROM._My日付 = 保険者(False)
            .Date有効TO._My日付 = 保険者.syuryoBi(False)

            .zip本人.Text = 利用者.yubinNo
            .hist都道府県_本人._Myデータ取得または設定 = 利用者.JusyoKen
            .hist市区町村_本人._Myデータ取得または設定 = 利用者.JusyoSiku
            ' The street part of the address is the two address fields joined together, cut to the
            ' text box's MaxLength. With MaxLength 20, only the first 20 characters are kept.
            .txt利用者_住所_番地以下.Text = Strings.Left(利用者.JusyoSonota1 & 利用者.JusyoSonota2, .txt利用者_住所_番地以下.MaxLength)

            .MyTel1.Text = 利用者.TEL
            .MyTel2.Text = 利用者.FAX


            '支援事業所
            Dim PK支援事業所 As String = ""
            Dim 事業所名 As String = ""
            ' The office lookup runs with the same arguments on every pass, so the item selected
            ' is simply the one whose key equals that lookup's PK. With no items the lookup never
            ' runs and PK支援事業所 stays empty.
            For Each s As cComboData In .cmb支援事業所名.Items
                mCashManager.Get_サービス事業所情報_JigyosyoNo(43, 保険者.SiteiJigyosyoNo43_Jno, PK支援事業所, _
                                                      事業所名, False, "", "")
                If PK支援事業所 = s.内部キー Then
                    .cmb支援事業所名.SelectedItem = s
                    Exit For
                End If
            Next

            ' If the office is the company's own, the care manager comes from the user record. If
            ' it is another known office, the insurer's designated manager is used. If no office
            ' key was found, the field is left as it was.
            If mCashManager.Get自社情報.自己_PK_事業所_43 = PK支援事業所 Then
                .cmb担当ケアマネ._Myデータ取得または設定 = 利用者.TantosyaSimei

            ElseIf PK支援事業所 <> "" Then
                .cmb担当ケアマネ._Myデータ取得または設定 = 保険者.SiteiJigyosyoNo43_Tanto

            End If

            '保存はしない
            mData.作成日 = NewDate
            ' The change date on screen follows the new creation date.
            .DateS計画変更日._My日付 = NewDate

        End With


    End Sub

    ''' <summary>
    ''' Converts a copied record to the layout chosen in the dialog. For edition 1, it clears FAX
    ''' and the edition-0-only fields, carries 歩行 into indoor and outdoor walking, and maps the old
    ''' confirmation values to the new wording. For edition 0, it clears the edition-1-only fields,
    ''' drops 一部介助 answers, keeps only the old confirmation values, and empties issues/goals. Either
    ''' way it clears floor and elevator for 戸建, sets the creation date, renumbers, redisplays, and
    ''' leaves the copy clean.
    ''' </summary>
    Public Overrides Sub 新規作成のデータ複写後の処理()

        With Me.クライアントForm

            If NewEdition福祉用具 Then
                '前回様式一
                mData.エディション = 1

                '担当者・事業所関連
                mData.利用者_FAX = ""

                ' The single walking value is copied only when both new fields are empty. For
                ' example, 歩行 "自立" with empty indoor and outdoor values gives "自立" in both; values
                ' already present are kept.
                If mData.身体状況ADL_歩行 <> "" AndAlso _
                   mData.身体状況ADL_屋外歩行 = "" AndAlso _
                   mData.身体状況ADL_屋内歩行 = "" Then
                    mData.身体状況ADL_屋外歩行 = mData.身体状況ADL_歩行
                    mData.身体状況ADL_屋内歩行 = mData.身体状況ADL_歩行
                End If

                mData.身体状況ADL_歩行 = ""
                mData.身体状況ADL_その他 = ""
                mData.生活全般の解決すべき課題 = ""
                mData.福祉用具利用目標 = ""
                ' The delivery date is reset to the default Date value, because the edition-1
                ' layout hides that group.
                mData.納入予定日 = New Date

                '本人の気持ちが書かれた域だった人を新様式に反映
                If mData.ご本人の気持ち_確認状態 = "確認" Then
                    mData.ご本人の気持ち_確認状態 = "利用者から確認できた"

                ElseIf mData.ご本人の気持ち_確認状態 = "確認できない" Then
                    mData.ご本人の気持ち_確認状態 = "利用者から確認できなかった"

                ElseIf mData.ご本人の気持ち_確認状態 = "不明" Then
                    mData.ご本人の気持ち_確認状態 = ""

                End If

                makeSecondEditionScreen()

            Else
                mData.エディション = 0
                '前回様式二

                mData.身体状況ADL_屋外歩行 = ""
                mData.身体状況ADL_屋内歩行 = ""
                mData.身体状況ADL_食事 = ""
                mData.身体状況ADL_更衣 = ""
                mData.身体状況ADL_意思の伝達 = ""
                mData.身体状況ADL_視覚聴覚 = ""
                mData.身体状況ADL_特記事項 = ""

                ' 一部介助 can only be chosen in the edition-1 layout; the radio is hidden in this
                ' one, so that value is cleared.
                If Me.mData.身体状況ADL_寝返り = "一部介助" Then
                    Me.mData.身体状況ADL_寝返り = ""
                End If

                If Me.mData.身体状況ADL_起き上がり = "一部介助" Then
                    Me.mData.身体状況ADL_起き上がり = ""
                End If
                If Me.mData.身体状況ADL_立ち上がり = "一部介助" Then
                    Me.mData.身体状況ADL_立ち上がり = ""
                End If

                'それ以外の値がある場合は,セットする
                If mData.ご本人の気持ち_確認状態 <> "確認" _
                       AndAlso mData.ご本人の気持ち_確認状態 <> "確認できない" _
                           AndAlso mData.ご本人の気持ち_確認状態 <> "不明" Then

                    mData.ご本人の気持ち_確認状態 = ""

                End If

                '１・２　課題と目標については、空欄に初期化
                mData.課題と目標リスト.Clear()
                Me.makeFirstEditionScreen()



            End If

            ' A detached house has no floor or elevator, so values copied from an earlier
            ' apartment entry are cleared.
            If Me.mData.住環境_住居 = "戸建" Then
                Me.mData.住環境_エレベーター_有無 = ""
                Me.mData.住環境_階数 = ""
            End If
            '作成日
            Me.mData.作成日 = NewDate

            .DateS計画変更日._My日付 = NewDate

            ''サービス内容一覧表の番号採番
            選定福祉用具_採番()

            '１・２　課題と目標
            課題と目標_採番()


            ' Redisplays the converted record, which also rebuilds both tables from the lists. The
            ' dirty flag is then cleared; Click_新規ボタン sets it again for copies once this returns.
            Me.InvokeData2Screen()
            Me.IsUpdate = False

        End With

    End Sub

    ''' <summary>
    ''' After the base fill, replaces the items of combos whose Tag contains certain keywords: care
    ''' level, support office, the two independence scales, or author. Each check runs on its own,
    ''' so a Tag containing two keywords would end with the later list. A combo without a Tag is
    ''' left as the base class filled it.
    ''' </summary>
    Public Overrides Sub bcInitCombo(ByVal combo As ComboBox)
        MyBase.bcInitCombo(combo)

        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub

        'タグ
        Dim tags() As String

        'タグの全文字列
        Dim tagString As String

        'コンボボックス名
        Dim cName As String

        tagString = combo.Tag
        cName = combo.Name

        tags = Nothing


        With combo

            ' Fixed care-level choices, each shown and stored as the same text, with a leading
            ' blank entry for "not set".
            If InStr(tagString, "介護度") > 0 Then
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

            ' Offices from the cache that handle service 43 and have a non-empty 有効フラグ. The text
            ' is the office number, a full-width space, and the office name; the key is the office
            ' PK. There is no blank entry.
            If InStr(tagString, "支援事業所_PK_事業所キー") > 0 Then
                .Items.Clear()
                For Each k As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
                    If k IsNot Nothing AndAlso k.PK_サービス事業者 <> "" Then
                        If k.GetTantoService(43) AndAlso k.有効フラグ <> "" Then
                            .Items.Add(New cComboData(k.事業所番号 & "　" & k.GetKobetuMeisyo(43), k.PK_サービス事業者))
                        End If
                    End If
                Next
            End If

            If InStr(tagString, "日常生活自立度_障害") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("自立", "自立"))
                .Items.Add(New cComboData("不明", "不明"))
                .Items.Add(New cComboData("Ｊ１", "Ｊ１"))
                .Items.Add(New cComboData("Ｊ２", "Ｊ２"))
                .Items.Add(New cComboData("Ａ１", "Ａ１"))
                .Items.Add(New cComboData("Ａ２", "Ａ２"))
                .Items.Add(New cComboData("Ｂ１", "Ｂ１"))
                .Items.Add(New cComboData("Ｂ２", "Ｂ２"))
                .Items.Add(New cComboData("Ｃ１", "Ｃ１"))
                .Items.Add(New cComboData("Ｃ２", "Ｃ２"))
            End If

            If InStr(tagString, "日常生活自立度_認知症") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("不明", "不明"))
                .Items.Add(New cComboData("自立", "自立"))
                .Items.Add(New cComboData("Ⅰ", "Ⅰ"))
                .Items.Add(New cComboData("Ⅱa", "Ⅱa"))
                .Items.Add(New cComboData("Ⅱb", "Ⅱb"))
                .Items.Add(New cComboData("Ⅲa", "Ⅲa"))
                .Items.Add(New cComboData("Ⅲb", "Ⅲb"))
                .Items.Add(New cComboData("Ⅳ", "Ⅳ"))
                .Items.Add(New cComboData("Ｍ", "Ｍ"))

            End If

            '2/1追加
            If InStr(tagString, "作成者") > 0 Then
                .Items.Clear()
                For Each k As cデータ_登録_職員 In cデータ_基本.MakeリストOf基本データ(Of cデータ_登録_職員)("M_登録情報_職員", "", "")


                    If k.担当業務_訪福祉用具専門相談員 = True Then
                        Dim tanto As cデータ_ログイン = mCashManager.Get職員情報(k.職員コード)

                        If tanto IsNot Nothing AndAlso tanto.IsYuko Then
                            .Items.Add(New cComboData(tanto.Sei & " " & tanto.Mei, tanto.SyokuinCode))
                        End If
                    End If
                Next
            End If
        End With



    End Sub


    ''' <summary>
    ''' Fills the height and weight combos, each with a leading blank, in descending order. Weight
    ''' runs from 70 + 5 = 75 down to 35 - 5 = 30 (46 values). Height runs from 180 down to 140 (41
    ''' values). Both decimal combos hold two-digit text from "90" down to "00" in steps of 10 (10
    ''' values).
    ''' </summary>
    Private Sub s_InitVitalCmb()

        Dim maxNum As Integer = 0
        Dim minNum As Integer = 0
        Dim i As Integer

        With クライアントForm.cmb体重

            maxNum = 70
            minNum = 35

            .Items.Clear()
            .Items.Add(New cComboData("", ""))

            For i = (maxNum + 5) To (minNum - 5) Step -1
                .Items.Add(New cComboData(i, i))
            Next

        End With


        With クライアントForm.cmb体重_小数点第一位

            maxNum = 90
            minNum = 0

            .Items.Clear()
            .Items.Add(New cComboData("", ""))

            For i = maxNum To minNum Step -10
                .Items.Add(New cComboData(i.ToString("00"), i.ToString("00")))
            Next

        End With

        With クライアントForm.cmb身長

            maxNum = 180
            minNum = 140

            .Items.Clear()
            .Items.Add(New cComboData("", ""))

            For i = maxNum To minNum Step -1
                .Items.Add(New cComboData(i, i))
            Next

        End With

        With クライアントForm.cmb身長_小数点第一位

            maxNum = 90
            minNum = 0

            .Items.Clear()
            .Items.Add(New cComboData("", ""))

            For i = maxNum To minNum Step -10
                .Items.Add(New cComboData(i.ToString("00"), i.ToString("00")))
            Next


        End With
    End Sub

    Public Overrides Function InvokeClearData() As Boolean
        ' Both row lists are cleared and their tables rebuilt empty only when the base clear
        ' succeeds; otherwise the failure is passed on.
        If MyBase.InvokeClearData() Then

            Me.mData.選定福祉用具リスト.Clear()
            Me.選定福祉用具_Load(Me.mData.選定福祉用具リスト)

            Me.mData.課題と目標リスト.Clear()
            Me.課題と目標_Load(Me.mData.課題と目標リスト)

            Return True

        Else
            Return False

        End If

    End Function

    ''' <summary>
    ''' Shows the record. It first sets the height and weight combos. The edition is then settled: a
    ''' stored 1 stays 1, and any other value becomes 1 or 0 from NewEdition福祉用具. The matching
    ''' layout is applied and both tables rebuilt before the base class fills the bound controls.
    ''' Fields with a twin control in each layout are written last: the active twin gets the value
    ''' and the inactive one is emptied, so InvokeScreen2Data reads only the right one.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()

        With Me.mData

            Me.クライアントForm.cmb身長.Text = .身体状況ADL_身長_整数
            Me.クライアントForm.cmb身長_小数点第一位.Text = .身体状況ADL_身長_小数

            Me.クライアントForm.cmb体重.Text = .身体状況ADL_体重_整数
            Me.クライアントForm.cmb体重_小数点第一位.Text = .身体状況ADL_体重_小数

            ' An edition-0 record opened normally stays 0 because the flag is False after any
            ' InvokeScreen2Data. It becomes 1 only when the new-plan dialog chose the edition-1
            ' layout.
            If .エディション <> 1 Then
                If NewEdition福祉用具 = True Then
                    .エディション = 1
                Else
                    .エディション = 0
                End If
            End If

            '前回に比べエディションによって変えるコントロールがあるか？
            If .エディション = 1 Then

                Me.makeSecondEditionScreen()

            Else
                Me.makeFirstEditionScreen()

            End If

            Me.選定福祉用具_Load(.選定福祉用具リスト)

            Me.課題と目標_Load(.課題と目標リスト)

            ' The base fill runs after the layout switch and before the twin-field assignments
            ' below, so those assignments have the final say.
            MyBase.InvokeData2Screen()


            If .エディション = 1 Then
                Me.クライアントForm.cmb日常生活自立度_認知症_New.Text = .日常生活自立度_認知症
                Me.クライアントForm.cmb日常生活自立度_障害_New.Text = .日常生活自立度_障害

                Me.クライアントForm.txt_意欲意向_ご本人の気持ち_内容.Text = .ご本人の気持ち_内容
                Me.クライアントForm.txtご本人の気持ち_内容.Text = ""

                Me.クライアントForm.txt留意事項_New.Text = .留意点
                Me.クライアントForm.txt留意点.Text = ""

            Else
                Me.クライアントForm.cmb日常生活自立度_認知症.Text = .日常生活自立度_認知症
                Me.クライアントForm.cmb日常生活自立度_障害.Text = .日常生活自立度_障害

                Me.クライアントForm.txtご本人の気持ち_内容.Text = .ご本人の気持ち_内容
                Me.クライアントForm.txt_意欲意向_ご本人の気持ち_内容.Text = ""

                Me.クライアントForm.txt留意事項_New.Text = ""

                Me.クライアントForm.txt留意点.Text = .留意点
            End If
        End With

    End Sub

    ''' <summary>
    ''' Reads the screen back into mData. It stops with False if the base read fails. Otherwise it
    ''' copies the height and weight text, then reads the twin fields from the controls of the
    ''' record's edition. Edition 1 also clears FAX, which that layout hides. It then resets
    ''' NewEdition福祉用具, so a later InvokeData2Screen of an edition-0 record uses the edition-0
    ''' layout.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean

        If MyBase.InvokeScreen2Data() = False Then
            Return False
        End If

        With Me.クライアントForm

            ' The combo text is stored as typed, for example "65" and "50" from the weight combos;
            ' no number is formed here.
            Me.mData.身体状況ADL_身長_小数 = .cmb身長_小数点第一位.Text
            Me.mData.身体状況ADL_身長_整数 = .cmb身長.Text

            Me.mData.身体状況ADL_体重_小数 = .cmb体重_小数点第一位.Text
            Me.mData.身体状況ADL_体重_整数 = .cmb体重.Text

            If Me.mData.エディション = 1 Then
                Me.mData.日常生活自立度_認知症 = .cmb日常生活自立度_認知症_New.Text
                Me.mData.日常生活自立度_障害 = .cmb日常生活自立度_障害_New.Text

                Me.mData.ご本人の気持ち_内容 = .txt_意欲意向_ご本人の気持ち_内容.Text

                Me.mData.留意点 = .txt留意事項_New.Text

                Me.mData.利用者_FAX = ""

            Else
                Me.mData.日常生活自立度_認知症 = .cmb日常生活自立度_認知症.Text
                Me.mData.日常生活自立度_障害 = .cmb日常生活自立度_障害.Text
                Me.mData.ご本人の気持ち_内容 = .txtご本人の気持ち_内容.Text

                Me.mData.留意点 = .txt留意点.Text

            End If

        End With

        '福祉用具の様式非検知

        Me.NewEdition福祉用具 = False

        Return True

    End Function


    ''' <summary>
    ''' The base call enables or disables every listed control together. The floor box is then
    ''' corrected so it is usable only while the apartment option is both checked and enabled.
    ''' </summary>
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)

        MyBase.InvokeEnabledControls(itemList, isEnabled)

        With Me.クライアントForm

            .Txt階数.Enabled = (.Rdo集合住宅.Checked And .Rdo集合住宅.Enabled)

        End With

    End Sub

#End Region

#Region "コンボボックス　処理"

    ''' <summary>
    ''' KeyDown filter for the height and weight combos. Backspace, Delete, Left, Right and all
    ''' digit keys pass through. A decimal point moves focus from the whole-number combo to its
    ''' decimal combo and is itself swallowed. Every other key is suppressed. Typing 6, 5, '.', 5 in
    ''' the weight combo leaves "65" there and moves the cursor to the decimal combo before the last
    ''' 5.
    ''' </summary>
    Private Sub combo_ValueChanged(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        Dim kc As Keys = e.KeyCode

        '削除キー、バックスペースキー、左右キーはそのまま通す
        If kc = Keys.Back OrElse _
            kc = Keys.Delete OrElse _
                kc = Keys.Left OrElse _
                    kc = Keys.Right Then
            Exit Sub
        End If

        '数字キー全て
        If (kc >= Keys.NumPad0 AndAlso kc <= Keys.NumPad9) OrElse _
           (kc >= Keys.D0 AndAlso kc <= Keys.D9) Then

            Exit Sub

        End If

        ' A decimal point typed in a decimal combo matches neither branch, so it is simply
        ' suppressed.
        If kc = Keys.Decimal OrElse _
            kc = Keys.OemPeriod Then

            With Me.クライアントForm
                If sender.Equals(.cmb体重) Then
                    .cmb体重_小数点第一位.Focus()
                End If
                If sender.Equals(.cmb身長) Then
                    .cmb身長_小数点第一位.Focus()
                End If
            End With

        End If

        ' Reached by every key not passed above, including the decimal point after any focus move.
        e.SuppressKeyPress = True

    End Sub

#End Region

#Region "帳票　処理"

    ''' <summary>
    ''' Flushes both tables into their lists first, then builds the print handler from the form, the
    ''' user key, the past-plan list, the selected index, the record and its PK.
    ''' </summary>
    Protected Overrides Sub Create印刷処理クラスインスタンス()
        Me.選定福祉用具_行InvokeScreen2Data()
        Me.課題と目標_行InvokeScreen2Data()


        Me.m印刷処理クラス = New c印刷_サービス計画_提供サービス計画書_福祉用具(クライアントForm, _
                                                             mFirstCare_共通情報.Selected利用者Key, _
                                                             mViewList, mSelIndex, _
                                                             Me.mData, Me.mData.PK_福祉用具貸与計画書)


    End Sub

    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return Me.m印刷処理クラス
        End Get
    End Property

    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

#End Region

#Region "１・２　選定福祉用具"

    ''' <summary>
    ''' Print handler created by Create印刷処理クラスインスタンス and returned by the 印刷処理クラス property.
    ''' </summary>
    Private m印刷処理クラス As c印刷_サービス計画_提供サービス計画書_福祉用具
    ''' <summary>
    ''' Table name used as the context-menu source for the 選定理由 box in each equipment row.
    ''' </summary>
    Private 選定福祉用具TBL As String = "T_サービス計画_提供_福祉用具貸与個別援助計画書_選定福祉用具"

    ''' <summary>
    ''' Empties the equipment table and leaves one AutoSize row style. With AutoSize, the 30 height
    ''' is not used for sizing.
    ''' </summary>
    Private Sub 選定福祉用初期化()
        With Me.クライアントForm.Tbl選定福祉用具一覧
            .Controls.Clear()
            .RowStyles.Clear()
            Dim r As New RowStyle
            r.Height = 30
            r.SizeType = SizeType.AutoSize
            .RowStyles.Add(r)
            .AutoSize = False
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the equipment table from a list. It clears the selection and the table, then adds
    ''' one row control per item not flagged _is削除, each filled from its data. The table height is 1
    ''' plus each row's height plus 1; two 30-pixel rows give 1 + 31 + 31 = 63. It then sets fixed
    ''' sizes and renumbers, which also hides an empty table and resets the buttons.
    ''' </summary>
    Private Sub 選定福祉用具_Load(ByRef 選定福祉用具リスト As cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具リスト)

        With Me.クライアントForm.Tbl選定福祉用具一覧

            Me.m選択行_選定福祉用具 = Nothing

            Me.選定福祉用初期化()

            Dim _Height As Integer = 1

            For Each s As cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具 In 選定福祉用具リスト.List

                If s._is削除 Then
                    Continue For
                End If

                Dim c As New Myサービス計画_提供サービス計画書_福祉用具_選定福祉用具_行(s)
                c.InvokeData2Screen()
                Me.Add選定福祉用具(c)
                _Height = _Height + c.Height + 1

            Next

            .Height = _Height

            .Width = 721
            Me.クライアントForm.Pnl選定福祉用具一覧.Height = 300
            Me.クライアントForm.Pnl選定福祉用具一覧.Width = 738
            選定福祉用具_採番()

        End With


    End Sub

    ''' <summary>
    ''' Writes each equipment row back to its data item and sets 行 to the row's table position plus
    ''' 1. Every control in the table is expected to be an equipment row.
    ''' </summary>
    Private Sub 選定福祉用具_行InvokeScreen2Data()
        With Me.クライアントForm.Tbl選定福祉用具一覧

            For Each o In .Controls

                Dim c As Myサービス計画_提供サービス計画書_福祉用具_選定福祉用具_行 = o

                c.InvokeScreen2Data()

                c.行 = .GetPositionFromControl(c).Row + 1

            Next

        End With

    End Sub

    ''' <summary>
    ''' The limit depends on the edition: with 20 rows already present, edition 0 refuses another,
    ''' and edition 1 refuses at 24. Otherwise it opens an equipment picker; the row is added only
    ''' in ev_利用者一覧リスト付き_ダイアログ_Closed once the dialog closes with OK.
    ''' </summary>
    Private Sub btn行追加Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        With Me.クライアントForm
            If Me.mData.エディション <> 1 AndAlso _
                20 <= .Tbl選定福祉用具一覧.Controls.Count Then

                MsgBox("２１件以上は登録できません。")
                Exit Sub
            ElseIf Me.mData.エディション = 1 AndAlso _
                    24 <= .Tbl選定福祉用具一覧.Controls.Count Then
                MsgBox("２５件以上は登録できません。")
                Exit Sub
            Else

                Dim d As New cサービス計画_提供サービス計画書_福祉用具_選定福祉用具()

                AddHandler d.ev_利用者一覧リスト付き_ダイアログ_Closed, AddressOf Me.ev_利用者一覧リスト付き_ダイアログ_Closed

                ' Clears the rental list's selection and hides the category list while the picker
                ' is open; every exit of the close handler shows the category list again.
                m用具貸与リスト.UnSelect用具貸与List()
                Me.カテゴリ別共通リスト_非表示()

                Run.Show利用者一覧リスト付き_ダイアログ(d, False, False, True)

            End If
        End With


    End Sub

    ''' <summary>
    ''' Adds the picked equipment as a new last row. It does nothing unless the dialog returned OK
    ''' and the sender is the picker type. The row's data gets the next position (row count + 1),
    ''' and the table height grows by the row's height plus 1. The data goes into the record's list
    ''' and the control into the table, which is scrolled to it. The new row becomes the single
    ''' selected row before renumbering and marking the record changed.
    ''' </summary>
    Private Sub ev_利用者一覧リスト付き_ダイアログ_Closed(sender As Object, e As System.EventArgs)

        If Run.利用者一覧リスト付き_ダイアログ_戻り値 <> en.吹き出し_戻り値.OK Then
            Me.カテゴリ別共通リスト_通常表示()
            Exit Sub

        End If

        If TypeOf sender Is cサービス計画_提供サービス計画書_福祉用具_選定福祉用具 = False Then
            Me.カテゴリ別共通リスト_通常表示()
            Exit Sub

        End If

        Dim w選定福祉用具 As cサービス計画_提供サービス計画書_福祉用具_選定福祉用具 = sender

        With Me.クライアントForm

            Dim w選定福祉用具_行data As cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具 = w選定福祉用具.Getデータ_基本

            w選定福祉用具_行data._現在行 = .Tbl選定福祉用具一覧.Controls.Count + 1

            Dim c As New Myサービス計画_提供サービス計画書_福祉用具_選定福祉用具_行(w選定福祉用具_行data)

            c.InvokeData2Screen()

            If .Height + c.Height + 1 > Me.Const_Pnl選定福祉用具一覧_Height Then
                '縦スクロールバーを表示
                Me.クライアントForm.Pnl選定福祉用具一覧.Width = Me.Const_Pnl選定福祉用具一覧_Width

            End If

            With .Tbl選定福祉用具一覧
                .Height = .Height + c.Height + 1

            End With

            ' The list and the table must both get the item; the list is what gets saved, and the
            ' table is what gets flushed into it.
            Me.mData.選定福祉用具リスト.List.Add(w選定福祉用具_行data)

            Me.Add選定福祉用具(c)

            .Pnl選定福祉用具一覧.AutoScrollPosition = New Point(0, c.Top)

            ' Only one row is highlighted at a time: the old selection is cleared before the new
            ' row is selected.
            If Me.m選択行_選定福祉用具 IsNot Nothing Then
                Me.m選択行_選定福祉用具._Selected = False
            End If

            Me.m選択行_選定福祉用具 = c
            c._Selected = True


            Me.選定福祉用具_採番()

            ' Passes the add button as sender so the base change handler marks the record as
            ' edited.
            Me.Event_値変更(.btn行追加, e)

        End With

        Me.カテゴリ別共通リスト_通常表示()

    End Sub

    Private Sub Btn最新の予定からの複写_Click(sender As Object, e As EventArgs)

        ' On Yes, the list is reloaded from the latest monthly schedule and the table rebuilt from
        ' it; on No nothing changes.
        If MsgBoxResult.Yes = MsgBox("最新のスケジュールから福祉用具の情報を複写します。現在登録されている情報はクリアされますがよろしいですか？", MsgBoxStyle.YesNo) Then


            Me.mData.選定福祉用具リスト.LoadDataBy月間個人予定(mFirstCare_共通情報.Selected利用者Key)
            Me.選定福祉用具_Load(Me.mData.選定福祉用具リスト)
            Me.Event_値変更(sender, e)

        End If
    End Sub

    ''' <summary>
    ''' Attaches click, enter and text-change handlers, then adds the row. The table places it in
    ''' the next free cell, which is the last row. Text changes in a row mark the record as edited.
    ''' </summary>
    Private Sub Add選定福祉用具(ByRef w選定福祉用具_行 As Myサービス計画_提供サービス計画書_福祉用具_選定福祉用具_行)

        AddHandler w選定福祉用具_行.Click, AddressOf Myサービス計画_提供サービス計画書_福祉用具_選定福祉用具_行_Click
        AddHandler w選定福祉用具_行.Enter, AddressOf Myサービス計画_提供サービス計画書_福祉用具_選定福祉用具_行_Enter
        AddHandler w選定福祉用具_行.TextChanged, AddressOf Me.Event_値変更


        Me.クライアントForm.Tbl選定福祉用具一覧.Controls.Add(w選定福祉用具_行)
        Me.setToolTip_選定福祉用具(w選定福祉用具_行)

    End Sub

    ''' <summary>
    ''' Gives the row's selection-reason box the shared tooltip and a context menu bound to the
    ''' sub-table's 選定理由 item.
    ''' </summary>
    Private Sub setToolTip_選定福祉用具(ByRef w課題と目標_行 As Myサービス計画_提供サービス計画書_福祉用具_選定福祉用具_行)

        With w課題と目標_行.Txt選定理由
            tt.SetToolTip(w課題と目標_行.Txt選定理由, Me.toolTipString)
            .ContextMenuStrip = New cMy福祉用具ContextMenu(Me.選定福祉用具TBL, "選定理由", "")

        End With

    End Sub

    ''' <summary>
    ''' Deletes the selected equipment row. Focus moves to the add button first, away from the row
    ''' about to go. The table shrinks by the row height plus 1. The row is moved to the bottom by
    ''' swapping it with each row below it, then its data is flagged through 削除 and the control
    ''' removed. The selection is cleared and the rows renumbered. For example, with 4 rows and row
    ''' 1 selected, Start = 1 and End_ = 2, so the swaps (1,2) and (2,3) move it to row 3 and shift
    ''' the others up.
    ''' </summary>
    Private Sub btn行削除Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Start As Integer = 0        '開始行
        Dim End_ As Integer = 0
        Dim i As Integer = 0            '作業用

        With Me.クライアントForm.Tbl選定福祉用具一覧

            Me.クライアントForm.btn行追加.Focus()

            If .Controls.Count = 0 Then
                ' An empty table or no selected row only shows a message.
                MsgBox("×")
                Exit Sub
            End If

            If Me.m選択行_選定福祉用具 Is Nothing Then
                MsgBox("×")
                Exit Sub
            End If

            .Height = .Height - Me.m選択行_選定福祉用具.Height - 1

            Start = .GetPositionFromControl(Me.m選択行_選定福祉用具).Row
            End_ = .Controls.Count - 2

            For i = Start To End_
                Me.行入れ替え_選定福祉用具(i, i + 1)
            Next

            Me.m選択行_選定福祉用具.削除()
            .Controls.Remove(Me.m選択行_選定福祉用具)

            ' Once the table is shorter than the visible panel, the panel takes the table's width
            ' and no longer leaves room for a scrollbar.
            If .Height < Me.クライアントForm.Pnl選定福祉用具一覧.Height Then
                Me.クライアントForm.Pnl選定福祉用具一覧.Width = .Width

            End If

            Me.m選択行_選定福祉用具 = Nothing
            Me.選定福祉用具_採番()

            Me.Event_値変更(sender, e)

        End With


    End Sub
    ''' <summary>
    ''' Swaps the selected row with the one above and renumbers. It refuses when nothing is selected
    ''' or the row is already first. AutoScrollPosition.Y is negative when scrolled, so it is
    ''' negated to get the visible top. If the row now starts above the view or ends below it, the
    ''' panel scrolls so the row's top is at the top of the view.
    ''' </summary>
    Private Sub btn上移動Click(ByVal sender As Object, ByVal e As EventArgs)

        Dim Height As Integer
        Dim posY As Integer
        Dim 行位置 As Integer   '選択行の行位置

        With Me.クライアントForm.Tbl選定福祉用具一覧


            If .Controls.Count = 0 Then
                MsgBox("×")
                Exit Sub
            End If

            If Me.m選択行_選定福祉用具 Is Nothing Then
                MsgBox("×")
                Exit Sub
            End If

            行位置 = .GetPositionFromControl(Me.m選択行_選定福祉用具).Row

            If 行位置 = 0 Then
                MsgBox("×")
                Exit Sub

            Else

                Me.行入れ替え_選定福祉用具(行位置, 行位置 - 1)

            End If

            Me.選定福祉用具_採番()
            Me.Event_値変更(sender, e)

            '右のリストが上下すると移動する長さを話してしまう
            'スクロールバーの位置と高さより大きい場合は、スクロールする

            Height = Me.クライアントForm.Pnl選定福祉用具一覧.Height
            posY = Me.クライアントForm.Pnl選定福祉用具一覧.AutoScrollPosition.Y * -1

            If posY > Me.m選択行_選定福祉用具.Top OrElse _
                Me.m選択行_選定福祉用具.Bottom > posY + Height Then
                Me.クライアントForm.Pnl選定福祉用具一覧.AutoScrollPosition = New Point(0, Me.m選択行_選定福祉用具.Top)
            End If

        End With

    End Sub


    ''' <summary>
    ''' Swaps the selected row with the one below and renumbers, relying on 選定福祉用具_ボタン制御, which
    ''' enables this button only when a selected row has a row below it. If the row leaves the view,
    ''' the panel scrolls so its bottom sits at the bottom edge: Bottom - panel height + 1.
    ''' </summary>
    Private Sub btn下移動Click(ByVal sender As Object, ByVal e As EventArgs)

        Dim Height As Integer
        Dim posY As Integer

        Dim 行位置 As Integer   '選択行の行位置

        With Me.クライアントForm.Tbl選定福祉用具一覧

            行位置 = .GetPositionFromControl(Me.m選択行_選定福祉用具).Row
            Me.行入れ替え_選定福祉用具(行位置, 行位置 + 1)

            Me.選定福祉用具_採番()
            Me.Event_値変更(sender, e)

            '右のリストが上下すると移動する長さを話してしまう
            'スクロールバーの位置と高さより大きい場合は、スクロールする

            Height = Me.クライアントForm.Pnl選定福祉用具一覧.Height
            posY = Me.クライアントForm.Pnl選定福祉用具一覧.AutoScrollPosition.Y * -1

            If posY > Me.m選択行_選定福祉用具.Top OrElse _
                Me.m選択行_選定福祉用具.Bottom > posY + Height Then
                Me.クライアントForm.Pnl選定福祉用具一覧.AutoScrollPosition = New Point(0, Me.m選択行_選定福祉用具.Bottom - Me.クライアントForm.Pnl選定福祉用具一覧.Height + 1)
            End If

        End With
    End Sub

    ''' <summary>
    ''' Both controls are read before either is moved, because after the first move the two cells
    ''' would no longer hold the original controls.
    ''' </summary>
    Private Sub 行入れ替え_選定福祉用具(ByVal 行1 As Integer, ByVal 行2 As Integer)

        Dim cont2 As Control
        Dim cont1 As Control

        With Me.クライアントForm.Tbl選定福祉用具一覧

            cont2 = .GetControlFromPosition(0, 行2)
            cont1 = .GetControlFromPosition(0, 行1)

            .SetCellPosition(cont2, New TableLayoutPanelCellPosition(0, 行1))
            .SetCellPosition(cont1, New TableLayoutPanelCellPosition(0, 行2))

        End With


    End Sub

    Private Sub Myサービス計画_提供サービス計画書_福祉用具_選定福祉用具_行_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub
    ''' <summary>
    ''' When a row gains focus without focus in one of its four inputs, 品目 is focused. If the row is
    ''' not already selected, the previous row is unhighlighted and this one becomes m選択行_選定福祉用具.
    ''' The row buttons are then updated for the new selection.
    ''' </summary>
    Private Sub Myサービス計画_提供サービス計画書_福祉用具_選定福祉用具_行_Enter(ByVal sender As Object, ByVal e As EventArgs)

        Dim selected行 As Myサービス計画_提供サービス計画書_福祉用具_選定福祉用具_行

        selected行 = sender

        With selected行

            If .Txt選定理由.Focused = False AndAlso _
               .Txt単位数.Focused = False AndAlso _
               .Hist機種型式.Focused = False AndAlso _
               .Hist品目.Focused = False Then

                .Hist品目.Focus()

            End If

            If Not ._Selected Then

                If Me.m選択行_選定福祉用具 IsNot Nothing Then
                    Me.m選択行_選定福祉用具._Selected = False

                End If

                selected行._Selected = True
                Me.m選択行_選定福祉用具 = selected行

            End If

        End With

        Me.選定福祉用具_ボタン制御()

    End Sub

    ''' <summary>
    ''' Add is always enabled. Delete, up and down need a selected row. Down is disabled on the last
    ''' row (count &lt;= pos + 1) and up on row 0. With 3 rows and row 2 selected, 3 &lt;= 3
    ''' disables down while up stays enabled.
    ''' </summary>
    Private Sub 選定福祉用具_ボタン制御()

        Dim b新規 As Boolean
        Dim b退居 As Boolean
        Dim b上へ移動 As Boolean
        Dim b下へ移動 As Boolean
        Dim pos As Integer

        With Me.クライアントForm
            b新規 = True
            b退居 = True
            b上へ移動 = True
            b下へ移動 = True

            If Me.m選択行_選定福祉用具 Is Nothing Then
                b退居 = False
                b上へ移動 = False
                b下へ移動 = False

            Else
                pos = .Tbl選定福祉用具一覧.GetPositionFromControl(Me.m選択行_選定福祉用具).Row

                If .Tbl選定福祉用具一覧.Controls.Count <= (pos + 1) Then
                    b下へ移動 = False

                End If

                If pos = 0 Then
                    b上へ移動 = False

                End If

            End If

            .btn行追加.Enabled = b新規
            .btn行削除.Enabled = b退居
            .btn上移動.Enabled = b上へ移動
            .btn下移動.Enabled = b下へ移動

        End With

    End Sub

    ''' <summary>
    ''' Numbers rows from 1 by table position and uses the same number as TabIndex, so tabbing
    ''' follows the visible order. The table is hidden when it has no rows, and the buttons are
    ''' updated. It must run after any add, delete or swap so the numbers match the positions saved
    ''' by 選定福祉用具_行InvokeScreen2Data.
    ''' </summary>
    Private Sub 選定福祉用具_採番()

        With Me.クライアントForm

            For Each w選定福祉用具_行 As Myサービス計画_提供サービス計画書_福祉用具_選定福祉用具_行 In .Tbl選定福祉用具一覧.Controls

                w選定福祉用具_行.行 = .Tbl選定福祉用具一覧.GetPositionFromControl(w選定福祉用具_行).Row + 1
                w選定福祉用具_行.TabIndex = w選定福祉用具_行.行    'タブインデックス
                w選定福祉用具_行.行番号更新()

            Next

            If .Tbl選定福祉用具一覧.Controls.Count = 0 Then
                .Tbl選定福祉用具一覧.Visible = False
            Else
                .Tbl選定福祉用具一覧.Visible = True
            End If

        End With
        Me.選定福祉用具_ボタン制御()
    End Sub

#End Region

#Region "課題と目標"

    ''' <summary>
    ''' Selected row of each table. Each is reset to Nothing when its table is rebuilt or its
    ''' selected row is deleted, and set by the row Enter handlers and by adding an equipment row.
    ''' </summary>
    Private m選択行_選定福祉用具 As Myサービス計画_提供サービス計画書_福祉用具_選定福祉用具_行 = Nothing
    Private m選択行_課題と目標 As Myサービス計画_提供サービス計画書_福祉用具_課題と目標_行 = Nothing
    ''' <summary>
    ''' Table name used as the context-menu source for the issue and goal boxes in each row.
    ''' </summary>
    Private 課題と目標TBL As String = "T_サービス計画_提供_福祉用具貸与個別援助計画書_課題と目標"


    ''' <summary>
    ''' Same as the equipment table, but the row style is set to 44. That height is not used for
    ''' sizing either, because the style is AutoSize.
    ''' </summary>
    Private Sub 課題と目標初期化()
        With Me.クライアントForm.Tbl課題と目標一覧
            .Controls.Clear()
            .RowStyles.Clear()
            Dim r As New RowStyle
            r.Height = 44
            r.SizeType = SizeType.AutoSize
            .RowStyles.Add(r)
            .AutoSize = False
        End With
    End Sub
    ''' <summary>
    ''' Same rebuild as 選定福祉用具_Load for issues/goals. It skips items flagged _is削除, computes the
    ''' height as 1 plus each row's height plus 1, sets a table width of 760 and a 303 by 778 panel,
    ''' and renumbers.
    ''' </summary>
    Private Sub 課題と目標_Load(ByRef 課題と目標リスト As cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標リスト)

        With Me.クライアントForm.Tbl課題と目標一覧

            Me.m選択行_課題と目標 = Nothing

            Me.課題と目標初期化()

            Dim _Height As Integer = 1

            For Each k As cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標 In 課題と目標リスト.List
                If k._is削除 Then
                    Continue For
                End If

                Dim c As New Myサービス計画_提供サービス計画書_福祉用具_課題と目標_行(k)
                c.InvokeData2Screen()
                Me.Add課題と目標(c)
                _Height = _Height + c.Height + 1

            Next

            .Height = _Height

            .Width = 760
            Me.クライアントForm.Pnl課題と目標一覧.Height = 303
            Me.クライアントForm.Pnl課題と目標一覧.Width = 778
            課題と目標_採番()

        End With


    End Sub
    ''' <summary>
    ''' Writes each issues/goals row back to its data item with its 1-based table position.
    ''' </summary>
    Private Sub 課題と目標_行InvokeScreen2Data()
        With Me.クライアントForm.Tbl課題と目標一覧

            For Each o In .Controls

                Dim c As Myサービス計画_提供サービス計画書_福祉用具_課題と目標_行 = o

                c.InvokeScreen2Data()

                c.行 = .GetPositionFromControl(c).Row + 1

            Next

        End With

    End Sub

    ''' <summary>
    ''' Refuses a new row when 12 are present, whatever the edition. Otherwise it adds an empty item
    ''' straight to the list and an empty row to the table, with no dialog. It then renumbers, marks
    ''' the record changed, scrolls to the new row, and puts the cursor in its issue box.
    ''' </summary>
    Private Sub btn行追加_課題と目標Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With Me.クライアントForm

            If 12 <= .Tbl課題と目標一覧.Controls.Count Then
                MsgBox("１３件以上は登録できません。")
                Exit Sub
            End If

            Dim k As New cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標()
            Dim c As New Myサービス計画_提供サービス計画書_福祉用具_課題と目標_行(k)
            c.InvokeData2Screen()

            If .Height + c.Height + 1 > Me.Const_Pnl選定福祉用具一覧_Height Then
                '縦スクロールバーを表示
                Me.クライアントForm.Pnl課題と目標一覧.Width = Me.Const_Pnl課題と目標一覧_Width

            End If

            With .Tbl課題と目標一覧
                .Height = .Height + c.Height + 1

            End With

            Me.mData.課題と目標リスト.List.Add(k)

            Me.Add課題と目標(c)

            Me.課題と目標_採番()

            Me.Event_値変更(.btn課題目標_行追加, e)

            .Pnl課題と目標一覧.AutoScrollPosition = New Point(0, c.Top)

            c.Txt課題.Select()

        End With


    End Sub

    ''' <summary>
    ''' Attaches click, enter and text-change handlers and appends the row as the last table row,
    ''' then adds the tooltip and menus.
    ''' </summary>
    Private Sub Add課題と目標(ByRef w課題と目標_行 As Myサービス計画_提供サービス計画書_福祉用具_課題と目標_行)

        AddHandler w課題と目標_行.Click, AddressOf Myサービス計画_提供サービス計画書_福祉用具_課題と目標_行_Click
        AddHandler w課題と目標_行.Enter, AddressOf Myサービス計画_提供サービス計画書_福祉用具_課題と目標_行_Enter
        AddHandler w課題と目標_行.TextChanged, AddressOf Me.Event_値変更

        Me.クライアントForm.Tbl課題と目標一覧.Controls.Add(w課題と目標_行)
        Me.setToolTip_課題と目標(w課題と目標_行)


    End Sub


    ''' <summary>
    ''' Both text boxes in the row get the shared tooltip and their own context menu, bound to the
    ''' issue item and the goal item of the sub-table.
    ''' </summary>
    Private Sub setToolTip_課題と目標(ByRef w課題と目標_行 As Myサービス計画_提供サービス計画書_福祉用具_課題と目標_行)

        With w課題と目標_行.Txt課題
            tt.SetToolTip(w課題と目標_行.Txt課題, Me.toolTipString)
            .ContextMenuStrip = New cMy福祉用具ContextMenu(Me.課題と目標TBL, "生活全般の課題_ニーズ_福祉用具が必要な理由", "")

        End With

        With w課題と目標_行.Txt目標

            tt.SetToolTip(w課題と目標_行.Txt目標, Me.toolTipString)
            .ContextMenuStrip = New cMy福祉用具ContextMenu(Me.課題と目標TBL, "福祉用具利用目標", "")

        End With


    End Sub

    ''' <summary>
    ''' Same delete procedure as btn行削除Click: the selected row is bubbled to the bottom by
    ''' successive swaps, then its data is flagged through 削除 and the control removed. The table
    ''' height shrinks accordingly, the selection is cleared, and the rows are renumbered.
    ''' </summary>
    Private Sub btn行削除_課題と目標Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Start As Integer = 0        '開始行
        Dim End_ As Integer = 0
        Dim i As Integer = 0            '作業用

        With Me.クライアントForm.Tbl課題と目標一覧

            Me.クライアントForm.btn課題目標_行追加.Focus()

            If .Controls.Count = 0 Then
                MsgBox("×")
                Exit Sub
            End If

            If Me.m選択行_課題と目標 Is Nothing Then
                MsgBox("×")
                Exit Sub
            End If

            .Height = .Height - Me.m選択行_課題と目標.Height - 1

            Start = .GetPositionFromControl(Me.m選択行_課題と目標).Row
            End_ = .Controls.Count - 2

            For i = Start To End_
                Me.行入れ替え_課題と目標(i, i + 1)
            Next

            Me.m選択行_課題と目標.削除()
            .Controls.Remove(Me.m選択行_課題と目標)

            If .Height < Me.クライアントForm.Pnl課題と目標一覧.Height Then
                Me.クライアントForm.Pnl課題と目標一覧.Width = .Width

            End If

            Me.m選択行_課題と目標 = Nothing
            Me.課題と目標_採番()

            Me.Event_値変更(sender, e)

        End With


    End Sub

    ''' <summary>
    ''' Moves the selected issues/goals row up by one and renumbers, then scrolls so the row's top
    ''' is visible if it left the view. It refuses when nothing is selected or the row is already
    ''' first.
    ''' </summary>
    Private Sub btn上移動_課題と目標Click(ByVal sender As Object, ByVal e As EventArgs)

        Dim Height As Integer
        Dim posY As Integer
        Dim 行位置 As Integer   '選択行の行位置

        With Me.クライアントForm.Tbl課題と目標一覧


            If .Controls.Count = 0 Then
                MsgBox("×")
                Exit Sub
            End If

            If Me.m選択行_課題と目標 Is Nothing Then
                MsgBox("×")
                Exit Sub
            End If

            行位置 = .GetPositionFromControl(Me.m選択行_課題と目標).Row

            If 行位置 = 0 Then
                MsgBox("×")
                Exit Sub

            Else

                Me.行入れ替え_課題と目標(行位置, 行位置 - 1)

            End If

            Me.課題と目標_採番()
            Me.Event_値変更(sender, e)

            '右のリストが上下すると移動する長さを話してしまう
            'スクロールバーの位置と高さより大きい場合は、スクロールする

            Height = Me.クライアントForm.Pnl課題と目標一覧.Height
            posY = Me.クライアントForm.Pnl課題と目標一覧.AutoScrollPosition.Y * -1

            If posY > Me.m選択行_課題と目標.Top OrElse _
                Me.m選択行_課題と目標.Bottom > posY + Height Then
                Me.クライアントForm.Pnl課題と目標一覧.AutoScrollPosition = New Point(0, Me.m選択行_課題と目標.Top)
            End If

        End With

    End Sub


    ''' <summary>
    ''' Moves the selected issues/goals row down by one; it relies on 課題と目標_ボタン制御 enabling the
    ''' button only when a selected row has a row below. It scrolls so the row's bottom lines up
    ''' with the bottom of the view when needed.
    ''' </summary>
    Private Sub btn下移動_課題と目標Click(ByVal sender As Object, ByVal e As EventArgs)

        Dim Height As Integer
        Dim posY As Integer

        Dim 行位置 As Integer   '選択行の行位置

        With Me.クライアントForm.Tbl課題と目標一覧

            行位置 = .GetPositionFromControl(Me.m選択行_課題と目標).Row
            Me.行入れ替え_課題と目標(行位置, 行位置 + 1)

            Me.課題と目標_採番()
            Me.Event_値変更(sender, e)

            '右のリストが上下すると移動する長さを話してしまう
            'スクロールバーの位置と高さより大きい場合は、スクロールする

            Height = Me.クライアントForm.Pnl課題と目標一覧.Height
            posY = Me.クライアントForm.Pnl課題と目標一覧.AutoScrollPosition.Y * -1

            If posY > Me.m選択行_課題と目標.Top OrElse _
                Me.m選択行_課題と目標.Bottom > posY + Height Then
                Me.クライアントForm.Pnl課題と目標一覧.AutoScrollPosition = New Point(0, Me.m選択行_課題と目標.Bottom - Me.クライアントForm.Pnl課題と目標一覧.Height + 1)
            End If

        End With
    End Sub

    ''' <summary>
    ''' Reads both cells before moving either, for the same reason as 行入れ替え_選定福祉用具.
    ''' </summary>
    Private Sub 行入れ替え_課題と目標(ByVal 行1 As Integer, ByVal 行2 As Integer)

        Dim cont2 As Control
        Dim cont1 As Control

        With Me.クライアントForm.Tbl課題と目標一覧

            cont2 = .GetControlFromPosition(0, 行2)
            cont1 = .GetControlFromPosition(0, 行1)

            .SetCellPosition(cont2, New TableLayoutPanelCellPosition(0, 行1))
            .SetCellPosition(cont1, New TableLayoutPanelCellPosition(0, 行2))

        End With


    End Sub

    Private Sub Myサービス計画_提供サービス計画書_福祉用具_課題と目標_行_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub
    ''' <summary>
    ''' Focuses the issue box unless the issue or goal box already has focus. If the row is not yet
    ''' selected, it takes over the single highlight, and the row buttons are updated.
    ''' </summary>
    Private Sub Myサービス計画_提供サービス計画書_福祉用具_課題と目標_行_Enter(ByVal sender As Object, ByVal e As EventArgs)

        Dim selected行 As Myサービス計画_提供サービス計画書_福祉用具_課題と目標_行

        selected行 = sender

        With selected行

            If .Txt目標.Focused = False AndAlso _
               .Txt課題.Focused = False Then

                .Txt課題.Focus()

            End If

            If Not ._Selected Then

                If Me.m選択行_課題と目標 IsNot Nothing Then
                    Me.m選択行_課題と目標._Selected = False

                End If

                selected行._Selected = True
                Me.m選択行_課題と目標 = selected行

            End If

        End With

        Me.課題と目標_ボタン制御()


    End Sub

    ''' <summary>
    ''' Same button rules as the equipment table: add is always on, and delete, up and down need a
    ''' selection, with up off on the first row and down off on the last.
    ''' </summary>
    Private Sub 課題と目標_ボタン制御()

        Dim b新規 As Boolean
        Dim b退居 As Boolean
        Dim b上へ移動 As Boolean
        Dim b下へ移動 As Boolean
        Dim pos As Integer

        With Me.クライアントForm
            b新規 = True
            b退居 = True
            b上へ移動 = True
            b下へ移動 = True

            If Me.m選択行_課題と目標 Is Nothing Then
                b退居 = False
                b上へ移動 = False
                b下へ移動 = False


            Else
                pos = .Tbl課題と目標一覧.GetPositionFromControl(Me.m選択行_課題と目標).Row

                If .Tbl課題と目標一覧.Controls.Count <= (pos + 1) Then
                    b下へ移動 = False

                End If

                If pos = 0 Then
                    b上へ移動 = False

                End If

            End If

            .btn課題目標_行追加.Enabled = b新規
            .btn課題目標_行削除.Enabled = b退居
            .btn課題目標_上へ移動.Enabled = b上へ移動
            .btn課題目標_下へ移動.Enabled = b下へ移動

        End With

    End Sub

    ''' <summary>
    ''' Numbers the issues/goals rows from 1 by position and uses that number as TabIndex. The table
    ''' is hidden when empty, then the buttons are updated.
    ''' </summary>
    Private Sub 課題と目標_採番()

        With Me.クライアントForm

            For Each w課題と目標_行 As Myサービス計画_提供サービス計画書_福祉用具_課題と目標_行 In .Tbl課題と目標一覧.Controls

                w課題と目標_行.行 = .Tbl課題と目標一覧.GetPositionFromControl(w課題と目標_行).Row + 1
                w課題と目標_行.TabIndex = w課題と目標_行.行    'タブインデックス
                w課題と目標_行.行番号更新()

            Next

            If .Tbl課題と目標一覧.Controls.Count = 0 Then
                .Tbl課題と目標一覧.Visible = False
            Else
                .Tbl課題と目標一覧.Visible = True
            End If

        End With
        Me.課題と目標_ボタン制御()
    End Sub

#End Region


End Class
