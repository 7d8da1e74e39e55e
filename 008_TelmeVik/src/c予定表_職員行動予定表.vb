' Shows a three-column staff action schedule, one row per eligible staff member, with columns for
' the day before, the selected day and the day after. A date change, from the date control or the
' previous/next buttons, reloads rows from the database in create職員行動予定表. make表示用_職員データ then
' filters and sorts them, and show予定表 redraws the list. A reading-index or group change skips the
' reload and only refilters and redraws. m仕切り線Left gives both the divider positions and the column
' offsets for row text, and the constructor does the first load before addHandler_Sub attaches the
' handlers.
Option Strict Off
Option Explicit On
Public Class c予定表_職員行動予定表
    Inherits c画面_基本

    Private クライアントForm As fV4_日常業務_職員行動予定表
    ''' <summary>
    ''' An empty data object created in the constructor and returned by Getデータ_基本; the schedule rows
    ''' themselves live in the two lists below.
    ''' </summary>
    Private mData As cデータ_予定表_職員行動
    ''' <summary>
    '''  表示している日付
    ''' </summary>
    ''' <remarks></remarks>
    Private m対象年月日 As Date

    ''' <summary>
    ''' Internal key of the selected staff group, or "" when all staff are shown; it is passed to
    ''' the 行動内容 accessors when rows are built rather than used for filtering.
    ''' </summary>
    Private m検索条件_グループ名 As String = ""
    ''' <summary>
    ''' 　0:全員を表示
    '''　その他
    ''' </summary>
    ''' <remarks></remarks>
    Private m検索条件_フリガナ_Index As Integer = 1

    ''' <summary>
    ''' Upper bound 2 gives three vertical dividers, one before each day column.
    ''' </summary>
    Private m仕切り線コントロール(2) As PictureBox
    ''' <summary>
    ''' X positions shared by the dividers and by edit行データ, which places each day's text 4 pixels
    ''' right of its divider.
    ''' </summary>
    Private m仕切り線Left(2) As Integer


    ''' <summary>
    '''  全てのデータ
    ''' </summary>
    ''' <remarks></remarks>
    Private m日別_全職員データ_リスト As Generic.List(Of cデータ_予定表_職員行動)

    ''' <summary>
    '''  表示用データ　m_日別_全職員データ_リストを　検索項目で絞込み
    ''' </summary>
    ''' <remarks></remarks>
    Private m表示用_職員データ_リスト As Generic.List(Of cデータ_予定表_職員行動)

    ''' <summary>
    '''   現在のフォームコントロールが作っているデータオブジェクトを返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Me.mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    ''' <summary>
    ''' The screen edits nothing, so validation always passes.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        '対象は存在しない
        Return True
    End Function
    Public Sub New()
        Dim labelTop As Integer
        ' Records the current page number before the form is created.
        PropIni.画面_予定表_前回表示していたページ番号 = Run.PageNo

        'フォームインスタンスの生成
        クライアントForm = New fV4_日常業務_職員行動予定表

        ''コントロールリストの生成
        Dim 生成したコントロールリスト As Generic.List(Of cItemData) = MyBase.CreateControlList()

        mData = New cデータ_予定表_職員行動

        With クライアントForm

            labelTop = 92

            ' Declared but not read; the dividers use c仕切り線_TOP instead.
            Dim c仕切り線_基準TOP As Integer = 254
            Dim c仕切り線_TOP As Integer = 3
            ' Dividers start at top 3 and run 18 pixels beyond the list height so they also cross
            ' the header labels.
            Dim c仕切り線_Height As Integer = 18 + クライアントForm.lst行動予定.Height
            Dim c仕切り線_BackColor As Color = Color.FromArgb(&HDC, &HDC, &HDC)

            m仕切り線Left(0) = 89
            ' Cumulative widths: 89, 293 and 650, so the previous-day column is 204 wide and the
            ' selected-day column 357.
            m仕切り線Left(1) = 89 + 204
            m仕切り線Left(2) = 89 + 204 + 357

            m仕切り線コントロール(0) = New System.Windows.Forms.PictureBox
            クライアントForm.lst行動予定.Parent.Controls.Add(m仕切り線コントロール(0))
            With m仕切り線コントロール(0)
                .BringToFront()
                .Top = c仕切り線_TOP
                .Width = 1
                .Height = c仕切り線_Height
                .Left = m仕切り線Left(0)
                .BackColor = c仕切り線_BackColor
                .Visible = True
            End With

            m仕切り線コントロール(1) = New System.Windows.Forms.PictureBox
            クライアントForm.lst行動予定.Parent.Controls.Add(m仕切り線コントロール(1))
            With m仕切り線コントロール(1)
                .BringToFront()
                .Top = c仕切り線_TOP
                .Width = 1
                .Height = c仕切り線_Height
                .Left = m仕切り線Left(1)
                .BackColor = c仕切り線_BackColor
                .Visible = True
            End With

            m仕切り線コントロール(2) = New System.Windows.Forms.PictureBox
            クライアントForm.lst行動予定.Parent.Controls.Add(m仕切り線コントロール(2))
            With m仕切り線コントロール(2)
                .BringToFront()
                .Top = c仕切り線_TOP
                .Width = 1
                .Height = c仕切り線_Height
                .Left = m仕切り線Left(2)
                .BackColor = c仕切り線_BackColor
                .Visible = True
            End With

            ' フォント体裁が違うため、多少調整
            クライアントForm.lbl前日.Left += 4
            クライアントForm.lbl当日行動予定.Left += 20
            クライアントForm.lbl翌日.Left += 8

            クライアントForm.My日付表示パネル1._My表示パターン = My日付表示パネル.en日付表示パネル_表示パターン.日常業務_予定表_年月日_本日表示あり
            クライアントForm.date対象年月日._My日付 = fc.d日付関係.当日()
            クライアントForm.radio全員.Checked = True

            クライアントForm.cmb職員グループ.Enabled = False

            ' グループコンボの作成
            Dim defaultメールグループ As String
            ' The default starts empty, so the group saved in PropIni by the combo handler is
            ' always the one offered for preselection.
            defaultメールグループ = ""
            If defaultメールグループ = "" Then
                defaultメールグループ = PropIni.予定表_グループ名
            End If
            Dim listメールグループ As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ)
            listメールグループ = cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(Nothing, PropRes.LoginUserId)
            cデータ_連絡メール_グループ.MakeメールグループCombo(クライアントForm.cmb職員グループ, listメールグループ, defaultメールグループ, False)
            ' If groups exist but the saved group matched none, the first group is selected. With
            ' no groups, the group radio is disabled and a placeholder item with an empty key
            ' keeps the combo from having no selection.
            If 0 < listメールグループ.Count AndAlso クライアントForm.cmb職員グループ.SelectedItem Is Nothing Then
                クライアントForm.cmb職員グループ.SelectedIndex = 0
            ElseIf 0 = listメールグループ.Count Then
                クライアントForm.radio職員グループ指定.Enabled = False
                ' グループが存在しない場合、コンボに表示文字のみである項目をセット
                クライアントForm.cmb職員グループ.Items.Add(New cComboData("(所属するグループなし)", ""))
                クライアントForm.cmb職員グループ.SelectedIndex = 0
                クライアントForm.cmb職員グループ.Enabled = False
            End If

            'クライアントForm_検索条件Changed(上のグループセットでイベント発生してしまう)
            クライアントForm_date対象年月日Click(クライアントForm.date対象年月日, System.EventArgs.Empty)

            '基本的には、二重に設定することになるのでまずい。
            Run.クライアントForm = クライアントForm
            Run.クライアントFormLoadCompeted = True
            クライアントForm.Cursor = Cursors.WaitCursor

        End With

        'イベントの追加
        addHandler_Sub()

    End Sub

    ''' <summary>
    ''' Runs after loading completes: restores the cursor set in the constructor and syncs the date
    ''' panel with the loaded date.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        クライアントForm.Cursor = Cursors.Default
        クライアントForm.My日付表示パネル1._My日付 = m対象年月日
    End Sub

    Private Sub addHandler_Sub()
        With クライアントForm
            ' Every date change, including those made by the previous/next buttons, comes through
            ' this event and triggers a full reload.
            AddHandler .date対象年月日._MyTextChanged, AddressOf クライアントForm_date対象年月日Click
            AddHandler .MySelectYomi1._MySelectYomi, AddressOf クライアントForm_MyよみChanged
            AddHandler .radio全員.CheckedChanged, AddressOf クライアントForm_検索条件Changed
            AddHandler .radio職員グループ指定.CheckedChanged, AddressOf クライアントForm_検索条件Changed
            AddHandler .cmb職員グループ.SelectedIndexChanged, AddressOf クライアントForm_検索条件Changed
            AddHandler .btn前日へ.Click, AddressOf クライアントForm_btn前日へClick
            AddHandler .btn翌日へ.Click, AddressOf クライアントForm_btn翌日へClick

        End With
    End Sub
    ''' <summary>
    '''  日付が変わったとき再表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub クライアントForm_date対象年月日Click(sender As Object, e As EventArgs)
        ' Reload order matters: rows must be rebuilt before filtering, and filtering before
        ' drawing.
        m対象年月日 = クライアントForm.date対象年月日._My日付
        create職員行動予定表()
        make表示用_職員データ()
        show予定表()
    End Sub
    ''' <summary>
    ''' Moves one day back by setting the date control and relies on its change event to reload;
    ''' m対象年月日 itself is updated in that handler.
    ''' </summary>
    Private Sub クライアントForm_btn前日へClick(sender As Object, e As EventArgs)
        クライアントForm.date対象年月日._My日付 = fc.d日付関係.翌日または前日(m対象年月日, -1)
    End Sub
    Private Sub クライアントForm_btn翌日へClick(sender As Object, e As EventArgs)
        クライアントForm.date対象年月日._My日付 = fc.d日付関係.翌日または前日(m対象年月日, 1)
    End Sub
    ''' <summary>
    '''  ３日分の職員一人あたりのデータ　を生成する　
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub create職員行動予定表()
        '全職員データ作成
        m日別_全職員データ_リスト = New Generic.List(Of cデータ_予定表_職員行動)

        Dim c前日 As Date
        Dim c翌日 As Date
        c前日 = fc.d日付関係.翌日または前日(m対象年月日, -1)
        c翌日 = fc.d日付関係.翌日または前日(m対象年月日, 1)

        Dim item As cデータ_予定表_職員行動

        For Each work職員 As cデータ_ログイン In mCashManager.mSyokuinJoho
            ' Skips missing or invalid staff. Those with 居宅介護支援 or サービス提供 authority are kept, and
            ' anyone else is kept only with 居住 authority.
            If work職員 Is Nothing OrElse Not work職員.IsYuko Then
                Continue For
            ElseIf work職員.Is権限_居宅介護支援 OrElse work職員.Is権限_サービス提供 Then
                '   予定表はサーバ共通の情報
            ElseIf Not work職員.Is権限_居住 Then
                Continue For
            End If

            item = New cデータ_予定表_職員行動
            item.FK_職員コード = work職員.SyokuinCode
            item.職員名 = work職員.氏名
            item.カナ職員 = work職員.氏名_フリガナ
            m日別_全職員データ_リスト.Add(item)
        Next

        '対象期間取得
        Dim iData As cデータ_予定表_職員行動

        ' Reads every record from the day before to the day after, bounds inclusive, that has a
        ' staff code.
        For Each iAdo As cAdo In New SelectAll(cデータ_予定表._TBL名, _
                                                   String.Format("([対象年月日] Between '{0}' And '{1}') And [FK_職員コード] Is Not Null", _
                                                                 c前日, _
                                                                 c翌日) _
                                                   , "レコード作成情報" _
                                                   , fc.AdoObj_Seq)

            iData = New cデータ_予定表_職員行動
            iData.LoadData_Ado(iAdo)
            Dim i As Integer
            For i = 0 To m日別_全職員データ_リスト.Count - 1
                If m日別_全職員データ_リスト(i).FK_職員コード = iData.FK_職員コード Then
                    ' The first record found for a staff member replaces the placeholder row
                    ' outright, so that row may be the same object as iData. This is why the
                    ' day-before and day-after branches clear iData's own fields after copying:
                    ' otherwise that record's content would also appear as the selected day's.
                    If mAdo.isNullDate(m日別_全職員データ_リスト(i).対象年月日) Then m日別_全職員データ_リスト(i) = iData

                    ' Example: with a selected date of the 10th, a record dated the 9th fills the
                    ' 前日 fields, the 11th fills the 翌日 fields, and the 10th fills the row's own
                    ' fields. A later record for the same staff and day overwrites an earlier one.
                    If iData.対象年月日 < m対象年月日 Then
                        m日別_全職員データ_リスト(i).前日_色("") = iData.色
                        iData.色 = ""

                        m日別_全職員データ_リスト(i).前日_行動内容("") = iData.内容
                        iData.内容 = ""

                        m日別_全職員データ_リスト(i).前日_公開モード = iData.公開モード
                        iData.公開モード = ""
                    ElseIf iData.対象年月日 > m対象年月日 Then
                        m日別_全職員データ_リスト(i).翌日_色("") = iData.色
                        iData.色 = ""
                        m日別_全職員データ_リスト(i).翌日_行動内容("") = iData.内容
                        iData.内容 = ""

                        m日別_全職員データ_リスト(i).翌日_公開モード = iData.公開モード
                        iData.公開モード = ""
                    Else
                        m日別_全職員データ_リスト(i).色 = iData.色
                        m日別_全職員データ_リスト(i).内容 = iData.内容
                        m日別_全職員データ_リスト(i).公開モード = iData.公開モード
                    End If

                    ' Staff codes are unique in the row list, so the search stops at the first
                    ' match; records for staff not in the list are dropped.
                    Exit For
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the visible subset from the loaded rows without touching the database, so filter
    ''' changes are cheap.
    ''' </summary>
    Private Sub make表示用_職員データ()
        m表示用_職員データ_リスト = New Generic.List(Of cデータ_予定表_職員行動)
        For Each item As cデータ_予定表_職員行動 In m日別_全職員データ_リスト
            If Is検索条件_一致(item) Then
                m表示用_職員データ_リスト.Add(item)
            End If
        Next

        m表示用_職員データ_リスト.Sort(New cソート_職員あかさたな順)
    End Sub
    Private Function Is検索条件_一致(ByVal item As cデータ_予定表) As Boolean
        Dim ret As Boolean = True
        'よみ
        If 1 < m検索条件_フリガナ_Index Then
            ' Example: index 3 keeps only staff whose reading index computed from カナ職員 is 2.
            If fc._よみインデックス(item.カナ職員) <> m検索条件_フリガナ_Index - 1 Then
                ret = False
            End If
        End If

        Return ret
    End Function
    Private Sub クライアントForm_検索条件Changed(sender As Object, e As EventArgs)
        Dim btn As RadioButton
        If TypeOf sender Is RadioButton Then
            btn = CType(sender, RadioButton)
            ' CheckedChanged fires on both the radio being cleared and the one being set; only the
            ' newly checked radio is acted on.
            If btn.Checked = False Then Exit Sub

            If sender.Equals(クライアントForm.radio全員) Then
                m検索条件_グループ名 = ""
                クライアントForm.cmb職員グループ.Enabled = False
                クライアントForm_MyよみChanged(m検索条件_フリガナ_Index)
            Else
                If クライアントForm.cmb職員グループ.SelectedItem Is Nothing Then
                    クライアントForm.cmb職員グループ.Enabled = True
                    MsgBox("グループ名を選択してください")
                    ' Leaves the combo enabled so the user can pick a group; the display is not
                    ' refreshed until then.
                    Exit Sub
                End If
                クライアントForm.cmb職員グループ.Enabled = True
                If Not クライアントForm.cmb職員グループ.SelectedItem Is Nothing Then
                    m検索条件_グループ名 = CType(クライアントForm.cmb職員グループ.SelectedItem, cComboData).内部キー
                    クライアントForm_MyよみChanged(m検索条件_フリガナ_Index)
                End If
            End If
        ElseIf TypeOf sender Is ComboBox Then
            m検索条件_グループ名 = CType(クライアントForm.cmb職員グループ.SelectedItem, cComboData).内部キー
            ' Only a combo change saves the group to PropIni, which the constructor reads as the
            ' next default.
            PropIni.予定表_グループ名 = m検索条件_グループ名
            クライアントForm_MyよみChanged(m検索条件_フリガナ_Index)
        End If
    End Sub

    ''' <summary>
    ''' Called by the reading selector and by the group handlers; it refilters existing rows and
    ''' never reloads from the database.
    ''' </summary>
    Private Sub クライアントForm_MyよみChanged(Index As Integer)
        m検索条件_フリガナ_Index = Index
        make表示用_職員データ()
        show予定表()
    End Sub

    Private Sub setLbl見出し_月日(ByVal iLbl見出し As Label, ByVal iDate As Date)
        Dim w月日 As String
        w月日 = fc.d日付関係.和暦MD(iDate, False)
        ' Mid takes the second character of the bracketed weekday, so a value such as "(月)" yields
        ' "月", giving text of the form "(<Japanese-era month-day> 月曜日)".
        w月日 &= " " & Mid(fc.d日付関係.曜日_カッコつき1文字(iDate), 2, 1)
        w月日 = "(" & w月日 & "曜日)"
        iLbl見出し.Text = w月日

        ' Holidays are checked first, so a Saturday holiday is shown in red rather than blue.
        If mCashManager.Holiday.IsHoliday(iDate) Then
            iLbl見出し.ForeColor = Color.FromArgb(192, 0, 0)
        ElseIf InStr(fc.d日付関係.曜日_カッコつき1文字(iDate), "日") > 0 Then
            iLbl見出し.ForeColor = Color.FromArgb(192, 0, 0)
        ElseIf InStr(fc.d日付関係.曜日_カッコつき1文字(iDate), "土") > 0 Then
            iLbl見出し.ForeColor = Color.Blue
        Else
            iLbl見出し.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    '''  編集リストに予定表を表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub show予定表()
        With クライアントForm

            .My日付表示パネル1._My日付 = m対象年月日
            .My日付表示パネル1.Refresh()

            setLbl見出し_月日(.lbl前日, fc.d日付関係.翌日または前日(m対象年月日, -1))
            ' Offset 0 passes the selected date through the same date helper as the neighbouring
            ' columns.
            setLbl見出し_月日(.lbl当日行動予定, fc.d日付関係.翌日または前日(m対象年月日, 0))
            setLbl見出し_月日(.lbl翌日, fc.d日付関係.翌日または前日(m対象年月日, 1))

            .lst行動予定.ListClear()
            ' Clearing resets any previous selection so no stale row stays highlighted after the
            ' rebuild.
            .lst行動予定.ListIndex = -1

            Dim data As cComboData
            For Each w対象データ As cデータ_予定表_職員行動 In m表示用_職員データ_リスト
                data = edit行データ(w対象データ)
                .lst行動予定.ListAdd(data)
            Next
            .lst行動予定.Refresh()

            .lbl対象者_合計.Text = "対象者：" & m表示用_職員データ_リスト.Count & "名"

        End With
    End Sub
    ''' <summary>
    '''   生成する行データを生成する
    ''' </summary>
    ''' <param name="item"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function edit行データ(item As cデータ_予定表_職員行動) As cComboData
        Dim ret As New cComboData("", "")

        Dim c自分の文字色 As Color = Color.Black
        Dim c自分以外の文字色 As Color = Color.Gray
        ' The logged-in user's row uses blue and light blue; other rows use black for the name and
        ' selected day and gray for the neighbouring days.
        If item.FK_職員コード = PropRes.LoginUserId Then
            c自分の文字色 = Color.Blue
            c自分以外の文字色 = Color.FromArgb(&H80, &H80, &HFF)
        End If

        ' The name is cut to 13 half-width characters and drawn at x 2, left of the first divider.
        ret._MyAddItem(fc.s文字関係.Mid_半角文字数指定(item.職員名, 13, False), True, c自分の文字色, 2)

        Dim c1行の最大表示文字数 As Integer = 30
        Dim c本日行動予定1行の最大表示文字数 As Integer = 54

        ' Day columns start at 93, 297 and 654. The narrow neighbouring columns take 30 half-width
        ' characters and the selected day 54.
        ret._MyAddItem(fc.s文字関係.Mid_半角文字数指定(item.前日_行動内容(m検索条件_グループ名), c1行の最大表示文字数, True), True, c自分以外の文字色, m仕切り線Left(0) + 4)
        ret._MyAddItem(fc.s文字関係.Mid_半角文字数指定(item.本日_行動内容(m検索条件_グループ名), c本日行動予定1行の最大表示文字数, True), True, c自分の文字色, m仕切り線Left(1) + 4)
        ret._MyAddItem(fc.s文字関係.Mid_半角文字数指定(item.翌日_行動内容(m検索条件_グループ名), c1行の最大表示文字数, True), True, c自分以外の文字色, m仕切り線Left(2) + 4)

        Return ret
    End Function

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function

    ''' <summary>
    ''' Orders rows by カナ職員 for the display list.
    ''' </summary>
    Private Class cソート_職員あかさたな順
        Implements IComparer(Of cデータ_予定表_職員行動)

        Public Function Compare(x As cデータ_予定表_職員行動, y As cデータ_予定表_職員行動) As Integer Implements System.Collections.Generic.IComparer(Of cデータ_予定表_職員行動).Compare
            ' Nothing sorts before any row; rows with equal kana compare as 0, and List.Sort does
            ' not keep their original order.
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x Is Nothing AndAlso y IsNot Nothing Then
                Return -1
            ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                Return 1
            ElseIf x.カナ職員 < y.カナ職員 Then
                Return -1
            ElseIf x.カナ職員 > y.カナ職員 Then
                Return 1
            Else
                Return 0
            End If
        End Function
    End Class


End Class
