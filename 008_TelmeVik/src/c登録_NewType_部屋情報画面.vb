' Runs a screen for registering rooms. It fills the entry and search combo boxes, loads all room
' records, filters them into a query list, and moves the selected record between the screen and a
' data object. The record's code is built from the residence type, floor, building and display
' serial. On start-up, InvokeMakeList fills mViewList. List2MySelectList then rebuilds the
' bed-class and room-name search combos and calls クライアントForm_ValueChanged, which filters the rows
' into m表示用List and fills lst問合せ. Clicking a row runs InvokeLoadData and then InvokeData2Screen,
' and saving runs IsDataOK and InvokeScreen2Data. mIsIgnoreEvent stops the filter from running
' during code-driven control changes, and mIs画面切替え直前 keeps bc保存成功 from reloading the list while
' the selection is switching.
Option Strict Off
Option Explicit On

''' <summary>
''' ＜クラス説明＞ビジネスロジック
''' </summary>
Public Class c登録_NewType_部屋情報画面
    Inherits c画面_基本
    'クライアントフォーム
    WithEvents クライアントForm As fV4_登録_部屋情報画面
    ''' <summary>
    ''' Table used both by the data class and by the maximum-serial query in the list click handler.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "M_登録情報_部屋"

    'データ
    Dim mFindStr As String = "[更新キー] Is Not Null"
    ''' <summary>
    ''' Substituted into mFindStr placeholders {0} to {3} by InvokeMakeList. A non-empty argument
    ''' replaces the stored value, while an empty argument keeps the previous one.
    ''' </summary>
    Dim mKey1 As String = ""
    Dim mKey2 As String = ""
    Dim mKey3 As String = ""
    Dim mKey4 As String = ""
    ''' <summary>
    ''' Stored only; InvokeMakeList passes its own orderStr argument to MakeList, not this field.
    ''' </summary>
    Dim mOrderStr As String = "Order By [表示用通番]"
    ''' <summary>
    ''' Single record object used for loading, showing, validating and saving the selected room.
    ''' </summary>
    Private mData As cデータ_NewType_登録_部屋情報   'データクラス
    ''' <summary>
    ''' Every record returned by the last InvokeMakeList call, before any search filtering.
    ''' </summary>
    Dim mViewList() As cデータ_NewType_登録_部屋情報   'データクラス配列
    ''' <summary>
    ''' Rows from mViewList that pass the current search criteria, in the same order. It is rebuilt
    ''' on each filter run.
    ''' </summary>
    Dim m表示用List() As cデータ_NewType_登録_部屋情報 '画面に表示するデータ
    ''' <summary>
    ''' While True, クライアントForm_ValueChanged returns at once, so code-driven combo and check changes
    ''' do not trigger a re-filter.
    ''' </summary>
    Dim mIsIgnoreEvent As Boolean = False
    ''' <summary>
    ''' True only during the base list-switch call, so that a save made as part of the switch does
    ''' not make bc保存成功 reload the whole list.
    ''' </summary>
    Dim mIs画面切替え直前 As Boolean = False
    ''' <summary>
    ''' Last user key handled by カテゴリ別共通リスト_Click, used to ignore repeated clicks on the same user.
    ''' </summary>
    Dim mOld_PK_Riyosya As String = ""

    ''' <summary>
    ''' Wires the event handlers before binding the data class and filling the combos. All combo
    ''' filling happens with mIsIgnoreEvent set, so the search handler does not run against an empty
    ''' mViewList.
    ''' </summary>
    Public Sub New()
        クライアントForm = New fV4_登録_部屋情報画面

        初期処理前_コントロール非表示()
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' Collects the screen's bound controls so the data class can move values between them and
        ' the record.
        Dim mDataCashList As List(Of cItemData) = MyBase.CreateControlList  'コントロールの集合にデータソースをバインド
        mData = New cデータ_NewType_登録_部屋情報(mDataCashList, DB_TBL_NAME)

        With クライアントForm
            mIsIgnoreEvent = True
            'コンボボックス
            '［建物］ 0..本館、 1..別館
            With .cmb建物
                ' Building entry combo: "0" is always present, and "1" is added only when fc.Is老健版
                ' is False. Index 0 is selected, so a new room defaults to building "0".
                .Items.Clear()
                .Items.Add(New cComboData(Me.Get建物名称("0"), "0"))
                If fc.Is老健版 = False Then
                    .Items.Add(New cComboData(Me.Get建物名称("1"), "1"))
                End If
                .SelectedIndex = 0
            End With

            With .cmb検索_建物
                .Items.Clear()
                ' The blank first entry in each search combo means "no filter". The filter code
                ' tests SelectedIndex <= 0 for that case.
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData(Me.Get建物名称("0"), "0"))
                If fc.Is老健版 = False Then
                    .Items.Add(New cComboData(Me.Get建物名称("1"), "1"))
                End If
                .SelectedIndex = 0
            End With

            'フロア
            With .cmbフロア
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                For i As Integer = 1 To 9
                    .Items.Add(New cComboData(CStr(i), CStr(i)))
                Next
                .SelectedIndex = 0
            End With

            With .cmb検索_フロア
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                For i As Integer = 1 To 9
                    .Items.Add(New cComboData(CStr(i), CStr(i)))
                Next
                .SelectedIndex = 0
            End With

            'ベッド数
            With .cmb検索_人数
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                For i As Integer = 1 To 9
                    .Items.Add(New cComboData(CStr(i), CStr(i)))
                Next
                .SelectedIndex = 0
            End With

            ' Resets the header labels and entry controls before any record is shown.
            clear表示()

            ' Shows the rent panel only for the authenticated elderly-housing mode. The setting
            ' check below can still hide it again.
            If fc.Is高齢者住宅版_認証済み Then

                .Label23.Left = .Label23.Left + 100

                .base家賃.Visible = True
                .GroupBox1.Visible = False

                .Label50.Visible = False
                .Label56.Visible = False
                .Panel2.Visible = False
            Else
                .base家賃.Visible = False
            End If

            If mCashManager.m初期値情報.各種登録情報_部屋情報の家賃を使う Then
            Else
                .base家賃.Visible = False
            End If

            mIsIgnoreEvent = False
        End With
    End Sub
    ''' <summary>
    ''' Clears the counters and puts the entry controls back to their defaults: building index 0,
    ''' blank floor, conventional type and no dementia ward. Events are suppressed while this
    ''' happens.
    ''' </summary>
    Private Sub clear表示()
        With クライアントForm
            .lbl表示通番.Text = "No."
            .lbl登録_部屋数.Text = ""
            .lbl登録_ベッド数.Text = ""
            mIsIgnoreEvent = True
            .cmb建物.SelectedIndex = 0
            .cmbフロア.SelectedIndex = 0
            .radio居住区分_従来型.Checked = True
            .chk認知症専門棟.Checked = False
            mIsIgnoreEvent = False
        End With
    End Sub
    ''' <summary>
    ''' Reloads the full list with the newest serial first, clears the search conditions, disables
    ''' the entry controls and enables the query list only when it has rows. Save, delete and
    ''' user-switch handlers all call this method to refresh the screen.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
        End With
        'リスト再表示
        MyBase.InvokeClearData()
        クライアントForm.lst問合せ.ListIndex = -1
        ' The condition has no placeholders, so the empty keys do nothing except leave the stored
        ' mKey values unchanged.
        InvokeMakeList("[更新キー] Is Not Null", "", "", "", "", "[表示用通番] desc")


        'コントロールの検索条件のクリア
        初期処理前_コントロール全表示(CType(Nothing, List(Of Control)))
        'コントロールを全体不使用にする（検索条件にクリアをしていて、既に不使用の為）
        初期状態_コントロール全有効化(False)

        '問合せリストの有効化
        クライアントForm.lst問合せ.Parent.Enabled = (クライアントForm.lst問合せ.List.Count > 0)


        クライアントForm.My登録情報_その他情報PageButton1.Enabled = True
        ' Widens the page button in residence mode.
        If fc.Is居住モード Then
            クライアントForm.My登録情報_その他情報PageButton1.Width = 700
        End If

        Me.bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)
        Notifyカテゴリ別共通リスト_Refresh()
    End Sub
    'クライアントフォーム用の固有
    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    ''' <summary>
    ''' Follows form visibility: the category list is shown normally while the form is visible and
    ''' hidden when it is not.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If (クライアントForm Is Nothing) Then Exit Sub
        If (クライアントForm.Visible = True) Then
            'カテゴリ別共通リスト
            Me.カテゴリ別共通リスト_通常表示()
        Else
            Me.カテゴリ別共通リスト_非表示()
        End If
    End Sub
    ''' <summary>
    ''' Checks the record before saving and returns False after showing the first message that
    ''' applies. The checks run in order: room name, bed class 1, floor, optional rent, and then
    ''' reservations on bed classes 2 to 4.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean

        With mData
            If "" = .部屋名称 Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "部屋名称")
                Return False
            End If
            If "" = .ベッド区分1 Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "ベッド区分")
                Return False
            End If
            ' Index 0 is the blank floor entry, so no floor has been chosen yet.
            If 0 = クライアントForm.cmbフロア.SelectedIndex Then
                PropMsg.Show("6202", MsgBoxStyle.OkOnly, "フロア")
                Return False
            End If

            ' The zero-rent prompt only appears when both the debug flag and the rent setting are
            ' on. Answering No cancels the save, and answering Yes keeps rent 0.
            If PropIni.IsDebug_高齢者専用住宅版_認証済み Then
                If mCashManager.m初期値情報.各種登録情報_部屋情報の家賃を使う Then
                    If 0 = .家賃 Then
                        Dim rtn As MsgBoxResult = MsgBox("家賃が未入力です。家賃０円のまま続行しますか？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo)
                        If rtn = MsgBoxResult.No Then
                            Return False
                        End If
                    End If
                End If
            End If


            Dim i As Integer
            Dim ado As cAdo = fc.AdoObj_Seq
            ' Rebuilds the room code with the current serial in characters 5 to 7. For example,
            ' code "J3000124" with serial 12 gives "J300" & "012" & "4" = "J3000124".
            Dim key As String = Mid(.コード, 1, 4) & Format(.表示用通番, "000") & Mid(.コード, 8)
            ' Bed class 1 is already required above, so only slots 2 to 4 can be blanked.
            Dim key2() As String = {.ベッド区分2, .ベッド区分3, .ベッド区分4}
            For i = 0 To key2.Length - 1
                If "" = key2(i) Then
                    ' A reserved bed is referenced as code.slot, for example "J3000124.3" for slot
                    ' 3 (i = 1). A blank slot that still has reservations blocks the save.
                    If 0 < ado.GetRs_SelectCount("T_入居管理_入居期間管理_部屋予約情報", String.Format("[FK_部屋コード] = '{0}.{1}'", key, i + 2), "", False) Then
                        MsgBox(String.Format("「ベッド区分{0}」は、予約データが存在するので空にはできません", i + 2))
                        Return False
                    End If
                End If
            Next i
        End With
        Return True
    End Function
    ''' <summary>
    ''' Runs the base list-switch logic with mIs画面切替え直前 set, so a save made during the switch does
    ''' not reload the list under the user.
    ''' </summary>
    Private Sub クライアントForm_My問合せリストClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData)
        With クライアントForm
            mIs画面切替え直前 = True
            MyBase.カテゴリ別共通リスト_Clicking(isCancel)
            mIs画面切替え直前 = False
            If mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功 Then
                If .lst問合せ.ListIndex >= 0 Then
                End If
            End If
            .lst問合せ.Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Loads the clicked record by its update key and shows it. It then locks building, floor,
    ''' residence type and headcount, because those values make up the stored code of an existing
    ''' room.
    ''' </summary>
    Private Sub クライアントForm_My問合せリストClick(ByVal Index As Integer, ByRef obj As cComboData)
        With クライアントForm

            ' Passing the format string here also replaces mFindStr, so a later InvokeMakeList
            ' call with an empty findStr reuses this key condition.
            InvokeLoadData("[更新キー] = '{0}'", obj.内部キー, "", "", "", "")
            InvokeData2Screen()
            .cmb建物.Enabled = False
            .cmbフロア.Enabled = False
            .radio居住区分_従来型.Parent.Enabled = False
            .cmb人数.Enabled = False

            Me.bcShow利用者パネル("")
            MyBase.初期状態_コントロール全有効化(True)

            Dim max As Integer
            Dim ado As cAdo = fc.AdoObj_Seq
            ' Reads the highest display serial in the table. Button3 is enabled only when the
            ' shown record holds that maximum.
            ado.GetRs(String.Format("Select Max(表示用通番) As MaxCnt From [{0}] {1}", DB_TBL_NAME, mAdo.AdoMakeSqlWhere("", True)))
            max = mAdo.Null2Int(ado.GetInt("MaxCnt"))
            .Button3.Enabled = (max = mData.表示用通番)

        End With
    End Sub

    ''' <summary>
    ''' Each search control sends its change event to one filter handler, so any change in the
    ''' search criteria rebuilds the displayed list.
    ''' </summary>
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        AddHandler クライアントForm.PictureBox3.Paint, AddressOf クライアントForm_見出し背景_Paint
        AddHandler クライアントForm.lst問合せ._MyListClicking, AddressOf クライアントForm_My問合せリストClicking
        AddHandler クライアントForm.lst問合せ._MyListClick, AddressOf クライアントForm_My問合せリストClick
        '検索項目
        AddHandler クライアントForm.radio検索_居住区分_従来型.CheckedChanged, AddressOf クライアントForm_ValueChanged
        ' A radio pair raises CheckedChanged twice per switch. The handler ignores the call from
        ' the button being unchecked.
        AddHandler クライアントForm.radio検索_居住区分_ユニット型.CheckedChanged, AddressOf クライアントForm_ValueChanged
        AddHandler クライアントForm.chk検索_認知症専門棟.CheckedChanged, AddressOf クライアントForm_ValueChanged
        AddHandler クライアントForm.cmb検索_建物.SelectedIndexChanged, AddressOf クライアントForm_ValueChanged
        AddHandler クライアントForm.cmb検索_フロア.SelectedIndexChanged, AddressOf クライアントForm_ValueChanged
        AddHandler クライアントForm.cmb検索_人数.SelectedIndexChanged, AddressOf クライアントForm_ValueChanged
        AddHandler クライアントForm.cmb検索_ベッド区分.SelectedIndexChanged, AddressOf クライアントForm_ValueChanged
        AddHandler クライアントForm.cmb検索_部屋名称.SelectedIndexChanged, AddressOf クライアントForm_ValueChanged
    End Sub

    ''' <summary>
    ''' コンボで共通して使用
    ''' </summary>
    Public Overrides Sub bcInitCombo(ByVal combo As ComboBox)
        ' Only combos with a string Tag are handled. A tag containing "人数" gets a blank entry plus
        ' 1 to 9, and any other tag leaves the combo unchanged.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub

        Dim tag As String = CType(combo.Tag, String)
        Dim arr() As String
        Dim i As Integer
        arr = Nothing
        With combo
            If 0 < InStr(tag, "人数") Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                For i = 1 To 9
                    .Items.Add(New cComboData(CStr(i), CStr(i)))
                Next
                .SelectedIndex = 0
            End If
        End With
    End Sub

    ''' <summary>
    ''' Paints the heading strip with a vertical gradient between two grey tones, then draws a
    ''' one-pixel blue line.
    ''' </summary>
    Private Sub クライアントForm_見出し背景_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics = e.Graphics
        Dim c1 As Color
        Dim c2 As Color
        Dim pic As PictureBox = DirectCast(sender, PictureBox)

        c1 = Color.FromArgb(228, 230, 233)
        c2 = Color.FromArgb(212, 216, 220)
        fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, pic.Width, pic.Height, c2, c1)
        ' The line is drawn at Height - 1 so it falls on the last visible pixel row.
        fc.gグラフィック関係.draw直線(g, 0, pic.Height - 1, pic.Width, pic.Height - 1, Color.FromArgb(0, 153, 255), 1)
    End Sub
    ''' <summary>
    ''' Builds the list of all records matching the stored condition. It then rebuilds the search
    ''' combos and the displayed rows, using List2MySelectList and the filter.
    ''' </summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        '引数で渡された値を持っておく
        If findStr <> "" Then mFindStr = findStr
        ' Empty arguments keep earlier values, so callers can change only the parts they need.
        If key1 <> "" Then mKey1 = key1
        If key2 <> "" Then mKey2 = key2
        If key3 <> "" Then mKey3 = key3
        If key4 <> "" Then mKey4 = key4
        If orderStr <> "" Then mOrderStr = orderStr

        '内部カーソル上のデータを全取得
        Dim orEquelKey As String = ""
        ' orEquelKey and equalKey are declared but not passed to MakeList; sortKey is passed as
        ' empty.
        Dim equalKey As String
        Dim sortKey As String
        equalKey = ""
        sortKey = ""
        sortKey = ""

        ' The condition is filled from the stored keys. The order comes straight from the orderStr
        ' argument, so an empty argument means no explicit order here.
        mViewList = cデータ_基本.MakeList(Of cデータ_NewType_登録_部屋情報)(mData.SQL_TblName, String.Format(mFindStr, mKey1, mKey2, mKey3, mKey4), orderStr, sortKey)                'スーパークラスに再定義の仕方を見せる

        '表示用の内部データをも作る
        List2MySelectList()
    End Sub
    ''' <summary>
    ''' Turns one record into a multi-column list row whose internal key is the record's update key.
    ''' Each text column is paired by index with a header integer.
    ''' </summary>
    Private Function editLine(ByVal data As cデータ_NewType_登録_部屋情報) As cComboData
        Dim co As cComboData
        Dim itemKey As String = ""
        Dim sCode As String = ""
        Dim s部屋 As String = ""
        Dim s階 As String = ""
        Dim s人数 As String = ""
        Dim sベッド区分 As String = ""
        Dim s備考 As String = ""
        Dim s居住区分 As String = ""
        Dim s家賃 As String = ""
        With data
            ' Serial padded to three digits, for example 7 gives " 007". Room name is cut to 7
            ' characters.
            sCode = " " & Format(.表示用通番, "000")
            s部屋 = Mid(.部屋名称, 1, 7)
            ' The floor is character 2 of the code.
            s階 = Mid(.コード, 2, 1) & " 階"
            Dim c As Integer = 0
            ' Headcount is the number of non-blank bed classes, for example classes 1 and 3 set
            ' gives "2 人".
            If .ベッド区分1 <> "" Then c += 1
            If .ベッド区分2 <> "" Then c += 1
            If .ベッド区分3 <> "" Then c += 1
            If .ベッド区分4 <> "" Then c += 1
            s人数 = CStr(c) & " 人"
            Dim s As String = ""
            ' Each bed slot is 15 characters wide: " n:" plus the first 5 characters padded to a
            ' fixed width of 12. An empty slot is 15 spaces, so later slots keep their column.
            If .ベッド区分1 <> "" Then
                s &= " 1:" & fc.s文字関係.To文字列_半角文字数桁固定(Mid(.ベッド区分1, 1, 5), 12, True)
            Else
                s &= "               "
            End If
            If .ベッド区分2 <> "" Then
                s &= " 2:" & fc.s文字関係.To文字列_半角文字数桁固定(Mid(.ベッド区分2, 1, 5), 12, True)
            Else
                s &= "               "
            End If
            If .ベッド区分3 <> "" Then
                s &= " 3:" & fc.s文字関係.To文字列_半角文字数桁固定(Mid(.ベッド区分3, 1, 5), 12, True)
            Else
                s &= "               "
            End If
            If .ベッド区分4 <> "" Then
                s &= " 4:" & fc.s文字関係.To文字列_半角文字数桁固定(Mid(.ベッド区分4, 1, 5), 12, True)
            Else
                s &= "               "
            End If
            sベッド区分 = s
            ' Remarks are cut to 15 characters.
            s備考 = Mid(.備考, 1, 15)
            ' Outside residence mode, the type comes from code character 1: "N" means conventional
            ' with dementia ward, "U" means unit type, and anything else means conventional.
            If fc.Is居住モード Then
                s居住区分 = ""
            Else
                Dim flr As String = "従来型"
                If Mid(.コード, 1, 1) = "N" Then
                    flr = "従来型(認)"
                ElseIf Mid(.コード, 1, 1) = "U" Then
                    flr = "ユニット型"
                End If
                s居住区分 = flr
            End If
            ' Keeps the right 8 characters so rent is right-aligned. For example 120000 gives
            ' "\120,000", and 5000 gives "  \5,000".
            s家賃 = Right("      \" & Format(.家賃, "###,##0"), 8)
            itemKey = .更新キー
        End With

        ' Column texts in display order, paired one-to-one with header below.
        Dim item() As String = {sCode, s部屋, s階, s人数, sベッド区分, s備考, s居住区分, s家賃}
        ' Eight values for eight columns. Changing the item array means changing this array to
        ' match.
        Dim header() As Integer = {2, 45, 135, 190, 233, 660, 817, 600}
        co = New cComboData("", itemKey)
        Dim i As Integer
        For i = 0 To item.Length - 1
            Dim itemColor As Color = Color.Black
            co._MyAddItem(item(i), True, itemColor, header(i))
        Next
        Return co

    End Function
    ''' <summary>
    ''' Gathers room names and bed classes from every loaded record into the two search combos, each
    ''' starting with a blank entry. It then runs the filter once.
    ''' </summary>
    Private Sub List2MySelectList()

        Dim SQL_ベッド区分 As New cSqlString
        Dim SQL_部屋名称 As New cSqlString
        Dim data As cデータ_NewType_登録_部屋情報
        ' cSqlString collects the values from every record; the combos list whatever its List
        ' returns.
        For Each data In mViewList
            'WHERE文を作る
            SQL_部屋名称.Add(data.部屋名称, True, "", ",", "")
            SQL_ベッド区分.Add(data.ベッド区分1, True, "", ",", "")
            SQL_ベッド区分.Add(data.ベッド区分2, True, "", ",", "")
            SQL_ベッド区分.Add(data.ベッド区分3, True, "", ",", "")
            SQL_ベッド区分.Add(data.ベッド区分4, True, "", ",", "")
        Next

        ' Saves the caller's suppression state and restores it afterwards, so this method works
        ' both inside and outside suppressed sections.
        Dim b As Boolean = mIsIgnoreEvent
        mIsIgnoreEvent = True

        Dim item As String
        With クライアントForm.cmb検索_ベッド区分.Items
            .Clear()
            .Add(New cComboData("", ""))
            For Each item In SQL_ベッド区分.List
                .Add(New cComboData(item, item))
            Next
        End With
        クライアントForm.cmb検索_ベッド区分.SelectedIndex = 0

        With クライアントForm.cmb検索_部屋名称.Items
            .Clear()
            .Add(New cComboData("", ""))
            For Each item In SQL_部屋名称.List
                .Add(New cComboData(item, item))
            Next
        End With
        クライアントForm.cmb検索_部屋名称.SelectedIndex = 0

        mIsIgnoreEvent = b
        クライアントForm_ValueChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Filters mViewList into m表示用List and refreshes the counters and query list. r counts beds
    ''' over all registered rooms, and l counts beds over the displayed rooms.
    ''' </summary>
    Private Sub クライアントForm_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If mIsIgnoreEvent Then Exit Sub
        With クライアントForm
            ' Ignores the unchecked half of a radio switch so the filter runs once per switch.
            If TypeOf sender Is RadioButton Then
                If CType(sender, RadioButton).Checked = False Then
                    Exit Sub
                End If
            End If

            ' The dementia-ward check only applies to conventional rooms, so it is disabled and
            ' cleared otherwise. The clear is done with events suppressed.
            .chk検索_認知症専門棟.Enabled = .radio検索_居住区分_従来型.Checked
            If .radio検索_居住区分_従来型.Checked = False Then
                mIsIgnoreEvent = True
                .chk検索_認知症専門棟.Checked = False
                mIsIgnoreEvent = False
            End If

            ' Sized for the worst case where every row passes; it is trimmed after the loop.
            ReDim m表示用List(mViewList.Length - 1)
            Dim cnt As Integer = -1
            Dim l As Integer = 0
            Dim r As Integer = 0
            Dim i As Integer
            Dim 検索_ベッド区分 As String
            Dim 検索_部屋名称 As String
            Dim index As Integer
            ' Bed count for the registered total is added before filtering, so r covers every row
            ' whether or not it is shown.
            For i = 0 To mViewList.Length - 1
                If mViewList(i).ベッド区分1 <> "" Then
                    r += 1
                End If
                If mViewList(i).ベッド区分2 <> "" Then
                    r += 1
                End If
                If mViewList(i).ベッド区分3 <> "" Then
                    r += 1
                End If
                If mViewList(i).ベッド区分4 <> "" Then
                    r += 1
                End If
                ' When no search criterion is set, every row passes. Once any criterion is set,
                ' all the checks below apply together.
                If .radio検索_居住区分_従来型.Checked = False _
                    AndAlso .radio検索_居住区分_ユニット型.Checked = False _
                    AndAlso .chk検索_認知症専門棟.Checked = False _
                    AndAlso .cmb検索_建物.SelectedIndex <= 0 _
                    AndAlso .cmb検索_フロア.SelectedIndex <= 0 _
                    AndAlso .cmb検索_人数.SelectedIndex <= 0 _
                    AndAlso CType(.cmb検索_ベッド区分.SelectedItem, cComboData).内部キー = "" _
                    AndAlso CType(.cmb検索_部屋名称.SelectedItem, cComboData).内部キー = "" Then
                    '検索項目の指定なし
                Else
                    検索_ベッド区分 = CType(.cmb検索_ベッド区分.SelectedItem, cComboData).内部キー
                    検索_部屋名称 = CType(.cmb検索_部屋名称.SelectedItem, cComboData).内部キー
                    ' Conventional hides "U" rows. Unit type keeps only "U" rows.
                    If .radio検索_居住区分_従来型.Checked = True Then
                        If Mid(mViewList(i).コード, 1, 1) = "U" Then Continue For
                    End If
                    ' With the dementia box checked, only "N" rows pass. With it unchecked and any
                    ' other criterion set, "N" rows are hidden; for example, choosing only a
                    ' building also drops "N" rooms.
                    If .chk検索_認知症専門棟.Checked = True Then
                        If Mid(mViewList(i).コード, 1, 1) <> "N" Then Continue For
                    End If
                    If .chk検索_認知症専門棟.Checked = False Then
                        If Mid(mViewList(i).コード, 1, 1) = "N" Then Continue For
                    End If
                    If .radio検索_居住区分_ユニット型.Checked = True Then
                        If Mid(mViewList(i).コード, 1, 1) <> "U" Then Continue For
                    End If
                    ' Building is compared with code character 3.
                    If 0 < .cmb検索_建物.SelectedIndex Then
                        If CType(.cmb検索_建物.SelectedItem, cComboData).内部キー <> Mid(mViewList(i).コード, 3, 1) Then Continue For
                    End If
                    ' Floor is compared with code character 2.
                    If 0 < .cmb検索_フロア.SelectedIndex Then
                        If CType(.cmb検索_フロア.SelectedItem, cComboData).内部キー <> Mid(mViewList(i).コード, 2, 1) Then Continue For
                    End If
                    ' Headcount is compared with the record's 人数 field, not with the count of
                    ' filled bed classes.
                    If 0 < .cmb検索_人数.SelectedIndex Then
                        If CType(.cmb検索_人数.SelectedItem, cComboData).内部キー <> CStr(mViewList(i).人数) Then Continue For
                    End If
                    ' A row passes if any of its four bed classes equals the chosen one.
                    If 検索_ベッド区分 <> "" Then
                        If mViewList(i).ベッド区分1 <> 検索_ベッド区分 AndAlso _
                            mViewList(i).ベッド区分2 <> 検索_ベッド区分 AndAlso _
                            mViewList(i).ベッド区分3 <> 検索_ベッド区分 AndAlso _
                            mViewList(i).ベッド区分4 <> 検索_ベッド区分 Then
                            Continue For
                        End If
                    End If
                    ' Room names must match exactly.
                    If 検索_部屋名称 <> "" Then
                        If mViewList(i).部屋名称 <> 検索_部屋名称 Then
                            Continue For
                        End If
                    End If
                End If

                ' The row passed, so it is stored and its beds are added to the displayed total l.
                cnt += 1
                m表示用List(cnt) = mViewList(i)
                If m表示用List(cnt).ベッド区分1 <> "" Then
                    l += 1
                End If
                If m表示用List(cnt).ベッド区分2 <> "" Then
                    l += 1
                End If
                If m表示用List(cnt).ベッド区分3 <> "" Then
                    l += 1
                End If
                If m表示用List(cnt).ベッド区分4 <> "" Then
                    l += 1
                End If
            Next
            '表示用に再度構成
            ReDim Preserve m表示用List(cnt)

            ' When no row passes, cnt stays -1 and the trim leaves an empty array, so the
            ' displayed room count shows 0.
            .lbl表示_部屋数.Text = fc.s文字関係.To文字列_半角文字数桁固定(CStr(m表示用List.Length), 3, False)
            .lbl表示_ベッド数.Text = fc.s文字関係.To文字列_半角文字数桁固定(CStr(l), 3, False)
            .lbl登録_部屋数.Text = fc.s文字関係.To文字列_半角文字数桁固定(CStr(mViewList.Length), 3, False)
            .lbl登録_ベッド数.Text = fc.s文字関係.To文字列_半角文字数桁固定(CStr(r), 3, False)

            ' Refills the query list from the filtered rows, scrolls to the top and leaves no row
            ' selected.
            With クライアントForm.lst問合せ
                .ListClear()
                'リスト生成
                For index = 0 To m表示用List.Length - 1
                    .ListAdd(editLine(m表示用List(index)))
                Next
                ._My行頭Index = 0
                .ListIndex = -1
                .Refresh()

            End With

        End With

    End Sub

    ''' <summary>
    ''' Loads one record using mFindStr filled from the arguments given here, not from the stored
    ''' keys. It then derives 棟コード.
    ''' </summary>
    Public Sub InvokeLoadData(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        '引数で渡された値を持っておく
        If findStr <> "" Then mFindStr = findStr
        ' Non-empty arguments also overwrite the fields that InvokeMakeList shares.
        If key1 <> "" Then mKey1 = key1
        If key2 <> "" Then mKey2 = key2
        If key3 <> "" Then mKey3 = key3
        If key4 <> "" Then mKey4 = key4
        If orderStr <> "" Then mOrderStr = orderStr

        '内部カーソル上のデータ内容に合わせる
        mData.LoadData("", String.Format(mFindStr, key1, key2, key3, key4), "")

        ' 棟コード is code characters 3 to 4: the building digit and the fixed "0", for example
        ' "J3000124" gives "00".
        mData.棟コード = Mid(mData.コード, 3, 2)
    End Sub

    ''' <summary>
    ''' After the base copy, sets the controls that are not bound directly. Residence type, floor
    ''' and building are decoded from the code for an existing record, while a new record unlocks
    ''' those controls.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        With クライアントForm
            ' Suppressed so that setting radios and combos does not run the search filter.
            mIsIgnoreEvent = True
            ' An empty update key means a new record.
            If "" <> mData.更新キー Then '新規ではない
                ' Code character 1 sets the type controls: "J" is conventional, "N" is
                ' conventional with dementia ward, and "U" is unit type.
                If "J" = Mid(mData.コード, 1, 1) Then .radio居住区分_従来型.Checked = True : .chk認知症専門棟.Checked = False
                If "N" = Mid(mData.コード, 1, 1) Then .radio居住区分_従来型.Checked = True : .chk認知症専門棟.Checked = True
                If "U" = Mid(mData.コード, 1, 1) Then .radio居住区分_ユニット型.Checked = True : .chk認知症専門棟.Checked = False
                ' Selects the floor entry whose key equals code character 2. If none matches, the
                ' selection stays as it was.
                For Each Item As cComboData In .cmbフロア.Items
                    If Item.内部キー = Mid(mData.コード, 2, 1) Then
                        .cmbフロア.SelectedItem = Item
                        Exit For
                    End If
                Next
                ' Serial shown with three digits, for example 5 gives "No.005".
                .lbl表示通番.Text = "No." & Format(mData.表示用通番, "000")
                For Each Item As cComboData In .cmb建物.Items
                    If Item.内部キー = Mid(mData.コード, 3, 1) Then
                        .cmb建物.SelectedItem = Item
                        Exit For
                    End If
                Next
            Else
                ' New record: the structural controls are unlocked and the building is reset to
                ' index 0.
                .lbl表示通番.Text = "【新規】"
                .cmb人数.Enabled = True
                .cmbフロア.Enabled = True
                .cmb建物.Enabled = True
                .cmb建物.SelectedIndex = 0
                .radio居住区分_従来型.Parent.Enabled = True
            End If
            mIsIgnoreEvent = False
            ' For a new record, the query list selection is cleared.
            If "" = mData.更新キー Then
                .lst問合せ.ListIndex = -1
            End If
            ' IsUpdate is reset after the controls are filled, so these programmatic changes are
            ' not left flagged.
            Me.IsUpdate = False
        End With
    End Sub

    ''' <summary>
    ''' Builds the eight-character room code from the screen before the base copy. For example,
    ''' conventional, no dementia, floor 3, building 0 and serial 12 give "J" &amp; "3" &amp; "0"
    ''' &amp; "0" &amp; "012" &amp; "4" = "J3000124".
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        'データークラスに退避
        With クライアントForm
            ' Unit type is the default. A checked conventional radio changes it to "N" or "J".
            mData.コード = "U"
            If .radio居住区分_従来型.Checked = True Then
                If .chk認知症専門棟.Checked = True Then
                    mData.コード = "N"
                Else
                    mData.コード = "J"
                End If
            End If
            ' Floor and building keys are single digits from the combos, giving characters 2 and
            ' 3.
            mData.コード &= CType(.cmbフロア.SelectedItem, cComboData).内部キー
            mData.コード &= CType(.cmb建物.SelectedItem, cComboData).内部キー
            ' Character 4 is always "0" and character 8 is always "4". IsDataOK's key rebuild
            ' keeps characters 1 to 4 and 8 and replaces the serial in between.
            mData.コード &= "0"
            mData.コード &= Format(mData.表示用通番, "000")
            mData.コード &= "4"
            mData.棟名 = CType(.cmb建物.SelectedItem, cComboData).表示テキスト情報(0).表示テキスト
        End With
        ' The base copy runs after the code has been set.
        MyBase.InvokeScreen2Data()
        Return True
    End Function

    ''' <summary>
    ''' Does nothing on this screen; it exists only to satisfy the override.
    ''' </summary>
    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)
        With クライアントForm
        End With
    End Sub

    ''' <summary>
    ''' Reloads the screen after a successful save, except during a list switch, where the pending
    ''' switch takes over.
    ''' </summary>
    Public Overrides Sub bc保存成功()
        With mData
            If mIs画面切替え直前 = False Then
                クライアントForm_Myプログラム開始()
            End If
        End With
    End Sub

    ''' <summary>
    ''' The screen is refreshed only when the base delete reports success. The result is passed back
    ''' unchanged.
    ''' </summary>
    Public Overrides Function InvokeDeleteData() As Boolean
        Dim ret As Boolean
        ret = MyBase.InvokeDeleteData()
        If ret = True Then
            クライアントForm_Myプログラム開始()
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Runs the base refresh and then notifies listeners that the category list has changed.
    ''' </summary>
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()
        Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    ''' <summary>
    ''' Same guard as the query-list Clicking handler: saves made during the switch do not reload
    ''' the list.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
    End Sub
    ''' <summary>
    ''' カテゴリ別共通リストがクリックされた場合にコールされるイベントハンドラ
    ''' </summary>
    ''' <param name="PK_Riyosya">現在選択されている利用者</param>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        ' Ignores an empty user key and repeat clicks on the last handled user. Only a new user
        ' reloads the screen.
        If PK_Riyosya = "" Then Exit Sub

        If mOld_PK_Riyosya = PK_Riyosya Then Exit Sub
        mOld_PK_Riyosya = PK_Riyosya

        クライアントForm_Myプログラム開始()
    End Sub

    ''' <summary>
    ''' Maps a building digit to its name: "0" gives 本館, "1" gives 別館, and anything else gives an
    ''' empty string.
    ''' </summary>
    Public Shared Function Get建物名称(ByVal i区分1桁 As String) As String
        If "0" = i区分1桁 Then
            Return "本館"
        ElseIf "1" = i区分1桁 Then
            Return "別館"
        End If
        Return ""
    End Function
    ''' <summary>
    ''' This screen shows no category list.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function
End Class
