' Drives a data-entry screen made of three editable row panels (assessment, goal and point rows),
' plus seven labels showing checklist counts. The base class runs the load cycle: InvokeMakeList
' fills the plan-date combo, InvokeLoadData reads the plan and the checklist with the same filter,
' and InvokeData2Screen fills the panels, giving each empty panel four blank rows.
' InvokeScreen2Data later copies each panel's current rows and deleted rows back into mData for
' saving. The row-edit buttons act on whichever panel is selected, and clicking a panel deselects
' the other two.
Option Strict Off
Option Explicit On

Public Class c予防計画書_支援計画表
    Inherits Abstract画面_基本_計画書関連

    ''' <summary>
    ''' Table name passed both to the context-menu setup and to the data object, so both work on the
    ''' same table.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_サービス計画_予防_支援計画表01_基本"

    ''' <summary>
    ''' Declared WithEvents and set to Nothing by クライアントForm_Nothing, so the properties below must
    ''' not be read after that call.
    ''' </summary>
    Private WithEvents クライアントForm As f予防計画書_支援計画表
    Private mData As cデータ_予防計画書_支援計画表
    Private mCheckListData As cデータ_予防_基本チェックリスト
    Private m印刷処理クラス As c印刷_サービス計画_予防サービス計画
    ''' <summary>
    ''' Shown by the add, delete and move handlers when none of the three panels is selected.
    ''' </summary>
    Private Message As String = "編集したい行ブロックを選択してください。"

    Public Overrides Sub クライアントForm_Nothing()

        クライアントForm = Nothing

    End Sub

    ''' <summary>
    ''' These three properties hand the form, its user panel and its plan-date combo to the base
    ''' class, which drives loading through them.
    ''' </summary>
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

        MyBase.New()

        クライアントForm = New f予防計画書_支援計画表

        ' The page button is the only entry in m無視するコントロール.
        ReDim m無視するコントロール(0)
        m無視するコントロール(0) = クライアントForm.My予防_計画書PageButton1

        ' Handlers are wired only after the form exists, because AddHandler_Sub dereferences its
        ' controls.
        Me.AddHandler_Sub()

        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' The same control list feeds both the context menu and the data object, so both see the
        ' same set of controls.
        Dim その他のコントロールList As List(Of cItemData) = Me.CreateControlList()
        SetContextMenu(DB_TBL_NAME, その他のコントロールList, "")

        mData = New cデータ_予防計画書_支援計画表(その他のコントロールList, DB_TBL_NAME)

        ' Filter template with one placeholder, filled with a plan key to select this table's
        ' rows.
        mFindKey = "[FK_計画_基準] = '{0}'"

        ' The checklist data is held apart from mData and is loaded in InvokeLoadData.
        mCheckListData = New cデータ_予防_基本チェックリスト()

        ' mSelIndex starts from the shared m予防計画書SelectedIndex, and クライアントForm_DataListSelected
        ' writes it back after each date selection.
        mSelIndex = m予防計画書SelectedIndex

    End Sub

    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        ' The page button's clicking event is routed so the base category logic can set its 変更フラグ.
        AddHandler クライアントForm.My予防_計画書PageButton1._MyButtonsClicking, AddressOf クライアントForm_計画書PageButtonsCliking


        ' Text changes in any of the three panels go to the shared Event_値変更 handler.
        AddHandler クライアントForm.My予防支援計画_アセスメントパネル1.TextChanged, AddressOf Event_値変更
        AddHandler クライアントForm.My予防支援計画_目標パネル1.TextChanged, AddressOf Event_値変更
        AddHandler クライアントForm.My予防支援計画_ポイントパネル1.TextChanged, AddressOf Event_値変更

        ' Each panel's click handler clears the Selected flag of the other two panels.
        AddHandler クライアントForm.My予防支援計画_アセスメントパネル1.Click, AddressOf クライアントForm_My予防支援計画_アセスメントパネルClick
        AddHandler クライアントForm.My予防支援計画_目標パネル1.Click, AddressOf クライアントForm_My予防支援計画_目標パネルClick
        AddHandler クライアントForm.My予防支援計画_ポイントパネル1.Click, AddressOf クライアントForm_My予防支援計画_ポイントパネルClick

        ' Add, delete and move buttons have no target of their own; each handler looks for the
        ' selected panel.
        AddHandler クライアントForm.btn行追加.Click, AddressOf クライアントForm_行追加Click
        AddHandler クライアントForm.btn行削除.Click, AddressOf クライアントForm_行削除Click
        AddHandler クライアントForm.btn上移動.Click, AddressOf クライアントForm_上移動Click
        AddHandler クライアントForm.btn下移動.Click, AddressOf クライアントForm_下移動Click

    End Sub

    'データリストの再表示やクリアを行う
    Public Overrides Sub InvokeDataSelectListChanged_Load前()

        ' Clears the selected row and selected state of all panels before new data loads, so the
        ' row buttons cannot act on a row from the previous plan.
        With クライアントForm
            .My予防支援計画_アセスメントパネル1.選択行 = Nothing
            .My予防支援計画_アセスメントパネル1.Selected = False
            .My予防支援計画_目標パネル1.選択行 = Nothing
            .My予防支援計画_目標パネル1.Selected = False
            .My予防支援計画_ポイントパネル1.選択行 = Nothing
            .My予防支援計画_ポイントパネル1.Selected = False
        End With

    End Sub

    '日付選択後、データを読み込む
    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The base handler loads the chosen date first; the selection index is then copied back to
        ' the shared field.
        MyBase.クライアントForm_DataListSelected(sender, e)

        m予防計画書SelectedIndex = mSelIndex

    End Sub

    ''' <remarks>テキストのクリア等を行うため、クライアントフォーム側でオーバーライドする</remarks>
    Public Overrides Function InvokeClearData() As Boolean

        With クライアントForm
            .lbl生活管理.Text = ""
            .lbl運動不足.Text = ""
            .lbl栄養不足.Text = ""
            .lbl口腔内ケア.Text = ""
            .lbl閉じこもり予防.Text = ""
            .lbl物忘れ予防.Text = ""
            .lblうつ予防.Text = ""

            ' Panel rows are cleared after the label texts, and the base class clear runs last;
            ' its result is returned.
            .My予防支援計画_アセスメントパネル1.行ClearData()
            .My予防支援計画_目標パネル1.行ClearData()
            .My予防支援計画_ポイントパネル1.行ClearData()

        End With

        Return MyBase.InvokeClearData()

    End Function

    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' The print object takes the current user key, the view list, the index selected in the
        ' date combo, the data and its plan key, so it prints the plan currently shown.
        m印刷処理クラス = New c印刷_サービス計画_予防サービス計画(クライアントForm, mFirstCare_共通情報.Selected利用者Key, mViewList, 画面_DataSelectList.SelectedIndex, mData, mData.FK_計画_基準)
    End Sub

    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property

    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(sender As Object, e As EventArgs)
        ' Runs when the print dialog loads; it ticks the support-table option and enables the
        ' support-table print options.
        Dim d As Dlg印刷_サービス計画_予防サービス計画 = DirectCast(sender, Dlg印刷_サービス計画_予防サービス計画)
        d.chk支援計画表.Checked = True
        d.chk支援計画表.Enabled = True
        d.chk支援計画表_包括確認印に名称なし.Enabled = True
        d.gb支援計画印刷形式.Enabled = True
        d.txt同意欄文章.Enabled = True

    End Sub

    'コントロールをロック・アンロックする
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), ByVal isEnabled As Boolean)

        MyBase.InvokeEnabledControls(itemList, isEnabled)

        With クライアントForm
            ' The print button is enabled or disabled together with the controls the base class
            ' locks.
            .btn印刷.Enabled = isEnabled
        End With

    End Sub

    ''' <remarks>View、日付リスト作成に、追加の条件が必要な場合、オーバーライドする</remarks>
    Public Overrides Sub InvokeMakeList(Optional findStr As String = "", Optional key1 As String = "", Optional key2 As String = "", _
                                        Optional key3 As String = "", Optional key4 As String = "", Optional orderStr As String = "")

        ' Builds the view list from the selected user's basic-info rows, newest plan number first;
        ' the base call then fills the combo from this list.
        mViewList = cデータ_基本.MakeList(Of cデータ_予防計画書_基本情報1)("T_サービス計画_予防_基本情報1", _
                                                                  String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key), "[計画書番号] desc", "")

        MyBase.InvokeMakeList()

    End Sub

    Public Overrides Function InvokeMakeListData(d As cデータ_基本) As cComboData

        Dim view As cデータ_予防計画書_基本情報1 = CType(d, cデータ_予防計画書_基本情報1)

        ' Combo text is the plan number formatted with "0#", then a full-width space, then the
        ' era-style date; for example plan 3 shows "03" before the date. The combo value is the
        ' plan's primary key as a string.
        Return New cComboData(Format(view.計画書番号, "0#") & "　" & fc.d日付関係.和暦YMD(view.計画基準日, False), CType(view.PK_計画_基準, String))

    End Function


    'データをロードする
    Public Overrides Sub InvokeLoadData(Optional findStr As String = "")

        'ベースのLoadDataを実行
        MyBase.InvokeLoadData(findStr)
        ' Loads the checklist with the same filter as the plan, so its counts match the selected
        ' plan.
        mCheckListData.LoadData("T_サービス計画_予防_基本チェックリスト", findStr, "")
    End Sub

    'データをscreenに転送する
    Public Overrides Sub InvokeData2Screen()

        'ベースのデータ転送を実行
        MyBase.InvokeData2Screen()

        With クライアントForm
            ' Each label shows a checklist count over a fixed maximum; a count of 3 for the first
            ' item shows "3 / 5".
            .lbl生活管理.Text = mAdo.Null2Int(mCheckListData.生活管理_数) & " / 5"
            .lbl運動不足.Text = mAdo.Null2Int(mCheckListData.運動不足_数) & " / 5"
            .lbl栄養不足.Text = mAdo.Null2Int(mCheckListData.栄養改善_数) & " / 2"
            .lbl口腔内ケア.Text = mAdo.Null2Int(mCheckListData.口腔内_数) & " / 3"
            .lbl閉じこもり予防.Text = mAdo.Null2Int(mCheckListData.閉じこもり_数) & " / 2"
            .lbl物忘れ予防.Text = mAdo.Null2Int(mCheckListData.物忘れ_数) & " / 3"
            .lblうつ予防.Text = mAdo.Null2Int(mCheckListData.うつ_数) & " / 5"

            Dim hasData_Flag As Boolean = False

            'アセスメント評価
            If mData.詳細_アセスメント行データ.Length = 0 Then

                hasData_Flag = True

                For i As Integer = 0 To 3
                    With mData
                        ReDim Preserve .詳細_アセスメント行データ(i)
                    End With

                    mData.詳細_アセスメント行データ(i) = New cデータ_予防支援計画_アセスメント行
                Next

                .My予防支援計画_アセスメントパネル1.行Data2Screen(mData.詳細_アセスメント行データ, False)

                ' After display, the four new row controls get fixed titles by position, so the
                ' panel must create its row controls in Controls index order 0 to 3.
                For i As Integer = 0 To 3
                    Dim row As New My予防支援計画_アセスメント行
                    row = TryCast(.My予防支援計画_アセスメントパネル1.画面_Pnl追加行.Controls(i), My予防支援計画_アセスメント行)

                    Dim title As String = ""
                    Select Case i
                        Case 0
                            title = "運動・移動について"
                        Case 1
                            title = "日常生活（家庭生活）について"
                        Case 2
                            title = "社会参加、対人関係・コミュニケーションについて"
                        Case 3
                            title = "健康管理について"
                    End Select
                    row.cmbアセスメント題名._Myデータ取得または設定 = title

                Next

            Else
                ' Stored assessment rows are shown as they are, with no default titles.
                .My予防支援計画_アセスメントパネル1.行Data2Screen(mData.詳細_アセスメント行データ, False)
            End If
            '目標　予防
            If mData.詳細_目標行データ.Length = 0 Then

                hasData_Flag = True

                For i As Integer = 0 To 3
                    With mData
                        ReDim Preserve .詳細_目標行データ(i)
                    End With

                    mData.詳細_目標行データ(i) = New cデータ_予防支援計画_目標行
                Next
            End If
            .My予防支援計画_目標パネル1.行Data2Screen(mData.詳細_目標行データ, False)

            'ポイント　予防
            If mData.詳細_ポイント行データ.Length = 0 Then

                hasData_Flag = True

                For i As Integer = 0 To 3
                    With mData
                        ReDim Preserve .詳細_ポイント行データ(i)
                    End With

                    mData.詳細_ポイント行データ(i) = New cデータ_予防支援計画_ポイント行
                Next
            End If
            .My予防支援計画_ポイントパネル1.行Data2Screen(mData.詳細_ポイント行データ, False)

        End With

        ' Filling the screen is not an edit, so the update flag is reset after all panels are
        ' populated.
        Me.IsUpdate = False

    End Sub


    ''' <remarks>テーブルに保存するデータを取得するため、画面側でオーバーライドする</remarks>
    Public Overrides Function InvokeScreen2Data() As Boolean

        ' If the base class fails to read the screen, no panel rows are collected and False is
        ' returned.
        If Not MyBase.InvokeScreen2Data() Then
            Return False
        End If

        With クライアントForm

            ' Each panel returns its current rows and, separately, the rows removed from it, so
            ' the save step can both write and delete rows.
            mData.詳細_アセスメント行データ = .My予防支援計画_アセスメントパネル1.行Screen2Data(Of cデータ_予防支援計画_アセスメント行)()
            mData.削除_アセスメント評価行行データ = .My予防支援計画_アセスメントパネル1.削除行データ

            mData.詳細_目標行データ = .My予防支援計画_目標パネル1.行Screen2Data(Of cデータ_予防支援計画_目標行)()
            mData.削除_目標行データ = .My予防支援計画_目標パネル1.削除行データ

            mData.詳細_ポイント行データ = .My予防支援計画_ポイントパネル1.行Screen2Data(Of cデータ_予防支援計画_ポイント行)()
            mData.削除_ポイント行データ = .My予防支援計画_ポイントパネル1.削除行データ

        End With
        Return True

    End Function

    'データをテーブルに保存する
    Public Overrides Function InvokeSaveData(isNew As Boolean) As Boolean

        ' The result of the base save is returned unchanged; the True branch does nothing.
        Dim ret As Boolean = MyBase.InvokeSaveData(isNew)

        If ret Then

        End If

        Return ret

    End Function

    ''' <summary>
    ''' カテゴリ別共通リスト_Clicking fills flag, which becomes the page button's 変更フラグ; isCancel is left
    ''' unchanged.
    ''' </summary>
    Private Sub クライアントForm_計画書PageButtonsCliking(ByVal sender As MyButton, ByRef isCancel As Boolean)

        Dim flag As Boolean

        Me.カテゴリ別共通リスト_Clicking(flag)

        クライアントForm.My予防_計画書PageButton1.変更フラグ = flag

    End Sub

    Private Sub クライアントForm_My予防支援計画_アセスメントパネルClick(ByVal sender As Object, ByVal e As EventArgs)
        With クライアントForm
            .My予防支援計画_目標パネル1.Selected = False
            .My予防支援計画_ポイントパネル1.Selected = False
        End With
    End Sub
    Private Sub クライアントForm_My予防支援計画_目標パネルClick(ByVal sender As Object, ByVal e As EventArgs)
        With クライアントForm
            .My予防支援計画_アセスメントパネル1.Selected = False
            .My予防支援計画_ポイントパネル1.Selected = False
        End With
    End Sub
    Private Sub クライアントForm_My予防支援計画_ポイントパネルClick(ByVal sender As Object, ByVal e As EventArgs)
        With クライアントForm
            .My予防支援計画_アセスメントパネル1.Selected = False
            .My予防支援計画_目標パネル1.Selected = False
        End With
    End Sub
    ''' <summary>
    ''' Panels are checked in order (assessment, goal, point), and the first selected one gets the
    ''' new row; the main panel then scrolls to that panel's selected row.
    ''' </summary>
    Private Sub クライアントForm_行追加Click(ByVal sender As Object, ByVal e As EventArgs)

        With クライアントForm

            If .My予防支援計画_アセスメントパネル1.Selected Then
                .My予防支援計画_アセスメントパネル1.行追加(sender, e)
                .Panelメイン.ScrollControlIntoView(.My予防支援計画_アセスメントパネル1.選択行)

            ElseIf .My予防支援計画_目標パネル1.Selected Then
                .My予防支援計画_目標パネル1.行追加(sender, e)
                .Panelメイン.ScrollControlIntoView(.My予防支援計画_目標パネル1.選択行)

            ElseIf .My予防支援計画_ポイントパネル1.Selected Then
                .My予防支援計画_ポイントパネル1.行追加(sender, e)
                .Panelメイン.ScrollControlIntoView(.My予防支援計画_ポイントパネル1.選択行)

            Else
                MsgBox(Message)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Deletes from the selected panel, then scrolls to whatever row that panel reports as selected
    ''' after the deletion.
    ''' </summary>
    Private Sub クライアントForm_行削除Click(ByVal sender As Object, ByVal e As EventArgs)

        With クライアントForm

            If .My予防支援計画_アセスメントパネル1.Selected Then
                .My予防支援計画_アセスメントパネル1.行削除(sender, e)
                .Panelメイン.ScrollControlIntoView(.My予防支援計画_アセスメントパネル1.選択行)
            ElseIf .My予防支援計画_目標パネル1.Selected Then
                .My予防支援計画_目標パネル1.行削除(sender, e)
                .Panelメイン.ScrollControlIntoView(.My予防支援計画_目標パネル1.選択行)
            ElseIf .My予防支援計画_ポイントパネル1.Selected Then
                .My予防支援計画_ポイントパネル1.行削除(sender, e)
                .Panelメイン.ScrollControlIntoView(.My予防支援計画_ポイントパネル1.選択行)
            Else
                MsgBox(Message)
            End If

        End With

    End Sub
    ''' <summary>
    ''' Passes True to move the selected row up; the down handler below passes False.
    ''' </summary>
    Private Sub クライアントForm_上移動Click(ByVal sender As Object, ByVal e As EventArgs)
        With クライアントForm
            If .My予防支援計画_アセスメントパネル1.Selected Then
                .My予防支援計画_アセスメントパネル1.上下移動(sender, e, True)
                .Panelメイン.ScrollControlIntoView(.My予防支援計画_アセスメントパネル1.選択行)
            ElseIf .My予防支援計画_目標パネル1.Selected Then
                .My予防支援計画_目標パネル1.上下移動(sender, e, True)
                .Panelメイン.ScrollControlIntoView(.My予防支援計画_目標パネル1.選択行)
            ElseIf .My予防支援計画_ポイントパネル1.Selected Then
                .My予防支援計画_ポイントパネル1.上下移動(sender, e, True)
                .Panelメイン.ScrollControlIntoView(.My予防支援計画_ポイントパネル1.選択行)

            Else
                MsgBox(Message)
            End If
        End With
    End Sub
    Private Sub クライアントForm_下移動Click(ByVal sender As Object, ByVal e As EventArgs)
        With クライアントForm
            If .My予防支援計画_アセスメントパネル1.Selected Then
                .My予防支援計画_アセスメントパネル1.上下移動(sender, e, False)
                .Panelメイン.ScrollControlIntoView(.My予防支援計画_アセスメントパネル1.選択行)
            ElseIf .My予防支援計画_目標パネル1.Selected Then
                .My予防支援計画_目標パネル1.上下移動(sender, e, False)
                .Panelメイン.ScrollControlIntoView(.My予防支援計画_目標パネル1.選択行)
            ElseIf .My予防支援計画_ポイントパネル1.Selected Then
                .My予防支援計画_ポイントパネル1.上下移動(sender, e, False)
                .Panelメイン.ScrollControlIntoView(.My予防支援計画_ポイントパネル1.選択行)
            Else
                MsgBox(Message)
            End If
        End With
    End Sub


    ''' <summary>
    ''' This screen always asks for the user information list.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト

    End Function

End Class
