' Edits a family-structure diagram as a 14-row by 20-column grid of one-character cells, stored as
' a single string with one character per cell in Panel1 control order. Load builds the grid and a
' symbol palette, fills the grid from _家族図データ through Data2Screen, and seeds the undo history.
' Clicking a palette symbol picks it; a left press on a grid cell writes it and starts a drag, and
' each cell the drag enters gets a character from Set文字列 based on the last two cells entered. Drag
' entries, clears, restores and copies push a full grid snapshot onto CashDataList, which the undo
' button walks back. Saved templates in M_文例設定 are listed, previewed, copied in, added,
' overwritten and deleted, with writes wrapped in LockDB/UnLockDB.
Imports System.Text

Public Class Dlg家族図
    ''' <summary>
    ''' Diagram string read by Data2Screen one character per cell and rebuilt by Screen2Data, where
    ''' blank cells become full-width spaces; Button1 refreshes it just before closing.
    ''' </summary>
    Public _家族図データ As String = ""
    Private Selectcd As cComboData
    ''' <summary>
    ''' Text the next mouse-down writes into the grid; it holds the picked palette symbol, or the
    ''' combo box text when "あ" is picked.
    ''' </summary>
    Private SelectListString As String = "　"
    ''' <summary>
    ''' Last palette symbol clicked; while it is empty, MouseDown shows help and edits nothing.
    ''' </summary>
    Private ClickListString As String = ""
    ''' <summary>
    ''' btn編集前 copies this string back into the grid, one character per cell.
    ''' </summary>
    Public Load時Data As String = ""

    ''' <summary>
    ''' Cells entered during the current drag, in order; reset on each left press, and Set文字列 reads
    ''' only the last two entries.
    ''' </summary>
    Private MemoryStringList As New List(Of My家族図Box)

    ''' <summary>
    ''' Undo history of whole-grid strings; entry 0 is the state captured at the end of Load.
    ''' </summary>
    Private CashDataList As List(Of String)
    ''' <summary>
    ''' How many steps undo has gone back from the newest snapshot.
    ''' </summary>
    Private m戻すInt As Integer = 0

    Private Sub f家族図3_Load(ByVal sender As System.Object, ByVal e As EventArgs) Handles MyBase.Load
        ' On the user basic-info tab the copy-from-user-record button is hidden.
        If Run.MajorNo = en.タブボタン_番号.利用者情報 And Run.MinorNo = en.タブシート_番号.利用者情報_基本 Then
            Me.btn複写.Visible = False
        End If

        '家族構成図を表示するパネル
        For y = 1 To 14
            ' Cells are added row by row, so control order matches string order: cell (x, y) is
            ' character (y - 1) * 20 + x, e.g. x=3, y=2 is character 23 of 280.
            For x = 1 To 20

                Dim pb As New My家族図Box(True)
                pb.Height = 18
                pb.Width = 18
                pb.Top = 18 * y
                pb.Left = 18 * x

                pb._X位置 = x
                pb._Y位置 = y
                pb._文字列 = ""

                AddHandler pb.DragEnter, AddressOf PictureBox1_DragEnter
                AddHandler pb.MouseDown, AddressOf PictureBox1_MouseDown

                ' Edits made through the cell's own context event also push an undo snapshot.
                AddHandler pb._MyContextSet, AddressOf Screen2CashDataList

                Me.Panel1.Controls.Add(pb)

            Next
        Next

        '家族構成図を入力する記号を表示するパネル

        Dim 記号s() As String = {"あ", "　", "◎", "回", "○", "□", "●", "■", "＝", "Ⅱ", "〒", "≧", _
                                 "―", "｜", "┌", "┐", "├", "┤", "┴", "┼", "┬"}
        ' Symbols 1 to 13 stack in a left column at x=5 with a 1-pixel gap; symbol 14 starts a
        ' second column one cell down, and the combo box is moved to that column's left edge.
        Dim top As Integer = 0
        Dim i As Integer = 1
        For Each 記号 In 記号s
            Dim pb As New My家族図Box(False)

            pb.Height = 18
            pb.Width = 18
            If i <= 13 Then
                pb.Left = 5
            ElseIf i = 14 Then
                top = pb.Height + 1
                pb.Left = 5 + pb.Width + 1
                Me.ComboBox1.Left = pb.Left
            Else
                pb.Left = 5 + pb.Width + 1
                Me.ComboBox1.Left = pb.Left
            End If
            i += 1
            pb.Top = top
            top = pb.Top + pb.Height + 1
            pb._文字列 = 記号

            AddHandler pb.Click, AddressOf pb_Click

            pb_tooltipSet(pb)

            Me.Panel2.Controls.Add(pb)
        Next

        '-------------　コンボボックス設定
        With Me.ComboBox1
            .Items.Clear()
            .Items.Add(New cComboData("本人", "本人"))
            .Items.Add(New cComboData("夫", "夫"))
            .Items.Add(New cComboData("妻", "妻"))
            .Items.Add(New cComboData("息子", "息子"))
            .Items.Add(New cComboData("娘", "娘"))
            .Items.Add(New cComboData("孫", "孫"))
            .Items.Add(New cComboData("長男", "長男"))
            .Items.Add(New cComboData("長女", "長女"))
            .Items.Add(New cComboData("次男", "次男"))
            .Items.Add(New cComboData("次女", "次女"))
        End With

        Me.ToolTip1.SetToolTip(Me.ComboBox1, "左側の「あ」を選択すると、ここに入力された文字列を挿入できます。")

        ' The template list is filled before the grid so the preview list is ready when the dialog
        ' shows.
        Me.Set文例データToList()

        '---------------------

        Me.Data2Screen()

        ' The history is created after Data2Screen so its first snapshot is the loaded diagram,
        ' which undo treats as the floor.
        CashDataList = New List(Of String)
        Screen2CashDataList()

    End Sub


    Private Sub btnList表示_Click(ByVal sender As System.Object, ByVal e As EventArgs)
        '履歴リストで選択されたデータを表示する
        If Me.Selectcd IsNot Nothing Then
            If MsgBox("選択した家族構成図を表示します。よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Me._家族図データ = Me.Selectcd.内部キー
                Me.Data2Screen()
            Else
                Exit Sub
            End If
        Else
            MsgBox("履歴リストで選択してください。")
        End If
    End Sub

    Private Sub MySelectList1__MyListClick(ByVal Index As Integer, ByRef obj As cComboData)
        Me.Selectcd = obj
    End Sub

    ''' <summary>
    ''' The four marriage-line symbols share one tooltip; every other symbol not named, including
    ''' all line pieces, gets the generic line text.
    ''' </summary>
    Private Sub pb_tooltipSet(ByRef pb As My家族図Box)
        Dim str家族図ToolTip As String = ""

        'あ 　時 登録していない場合は Nothing になってしまう
        Select Case pb._文字列
            Case "あ"
                str家族図ToolTip = "あ・・・右のボックスに入力した文字列を挿入します。"
            Case "　"
                str家族図ToolTip = "クリックした箇所の文字を消去します。"
            Case "◎"
                str家族図ToolTip = "◎・・・本人（女性）"
            Case "回"
                str家族図ToolTip = "回・・・本人（男性）"
            Case "○"
                str家族図ToolTip = "○・・・女性"
            Case "□"
                str家族図ToolTip = "□・・・男性"
            Case "●"
                str家族図ToolTip = "●・・・女性（死亡）"
            Case "■"
                str家族図ToolTip = "■・・・男性（死亡）"
            Case "＝", "〒", "Ⅱ", "≧"
                str家族図ToolTip = "夫婦間を表す線です。"
            Case Else
                str家族図ToolTip = "関係を表す線です。"

        End Select

        pb.ToolTip1.SetToolTip(pb.PictureBox1, str家族図ToolTip)

    End Sub

    ''' <summary>
    ''' Both the insert text and the picked symbol become the clicked symbol; the clicked box turns
    ''' pink and every other palette box turns white, and non-box controls are skipped.
    ''' </summary>
    Private Sub pb_Click(ByVal sender As System.Object, ByVal e As EventArgs)

        Dim My家族図pb As My家族図Box = TryCast(sender, My家族図Box)

        SelectListString = My家族図pb._文字列
        ClickListString = My家族図pb._文字列

        Dim ctr As System.Windows.Forms.Control
        Dim pb2 As My家族図Box

        For Each ctr In Me.Panel2.Controls
            pb2 = TryCast(ctr, My家族図Box)
            If pb2 Is Nothing Then
            ElseIf My家族図pb Is pb2 Then
                pb2.PictureBox1.BackColor = Color.Pink
            Else
                pb2.PictureBox1.BackColor = Color.White
            End If
        Next

    End Sub

    ''' <summary>
    ''' Mid returns an empty string past the end, so a shorter string blanks the remaining cells; a
    ''' 5-character string leaves cells 6 to 280 empty.
    ''' </summary>
    Public Sub Data2Screen()
        Dim i As Integer = 0
        Dim pb As My家族図Box

        Dim ctr As System.Windows.Forms.Control

        For Each ctr In Me.Panel1.Controls
            pb = TryCast(ctr, My家族図Box)

            i += 1
            pb._文字列 = Mid(Me._家族図データ, i, 1)
        Next

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Button1.Click
        Screen2Data()

        Me.Close()
    End Sub

    ''' <summary>
    ''' Blank cells become full-width spaces so the string always has one character per control and
    ''' positions stay aligned for Data2Screen.
    ''' </summary>
    Public Sub Screen2Data()
        Me._家族図データ = ""

        Dim sb As New StringBuilder
        Dim pb As My家族図Box
        Dim ctr As System.Windows.Forms.Control

        For Each ctr In Me.Panel1.Controls
            pb = TryCast(ctr, My家族図Box)

            If pb Is Nothing Then
                sb.Append("　")
            ElseIf pb._文字列 = "" Then
                sb.Append("　")
            Else
                sb.Append(pb._文字列)
            End If
        Next

        Me._家族図データ = sb.ToString

    End Sub

    ''' <summary>
    ''' The cell is recorded first and its neighbours resolved with _Get周囲Box before Set文字列 reads
    ''' those neighbour fields; the snapshot afterwards makes undo step back one cell at a time.
    ''' </summary>
    Private Sub PictureBox1_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)

        Dim pb As My家族図Box = TryCast(sender, My家族図Box)

        Me.MemoryStringList.Add(pb)

        pb._Get周囲Box(Me.Panel1)

        pb._文字列 = Me.Set文字列()

        Screen2CashDataList()
    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button <> Windows.Forms.MouseButtons.Left Then
            Exit Sub
        End If

        If ClickListString = "" Then
            MsgBox("右のリストから文字を選択し、クリックすると文字が挿入されます。" + vbCrLf + _
                        "また右クリックメニューで文字を挿入することができます。")
            Exit Sub
        End If

        ' Each press starts a new drag path so corner logic never links cells from an earlier
        ' drag.
        Me.MemoryStringList = New List(Of My家族図Box)

        Dim pb As My家族図Box = TryCast(sender, My家族図Box)
        Dim ctr As System.Windows.Forms.Control

        ' "あ" inserts the combo box text; with an empty combo the insert text is empty and the
        ' loop below writes nothing.
        If ClickListString = "あ" Then
            If Me.ComboBox1.Text <> "" Then
                Me.SelectListString = Me.ComboBox1.Text
            Else
                Me.SelectListString = ""
            End If
        End If

        Dim pbコントロール As My家族図Box
        ' Writes the insert text across consecutive columns of the pressed row, e.g. "長男" pressed
        ' at x=19 fills columns 19 and 20; characters past column 20 match no cell and are
        ' dropped.
        For Each ctr In Me.Panel1.Controls
            pbコントロール = TryCast(ctr, My家族図Box)
            For i = 1 To Me.SelectListString.Length
                If pbコントロール._X位置 = pb._X位置 + (i - 1) And pbコントロール._Y位置 = pb._Y位置 Then
                    pbコントロール._文字列 = Mid(Me.SelectListString, i, 1)
                End If
            Next
        Next
        ' Starting a drag is what makes DragEnter fire on each cell the pointer passes while the
        ' button is held.
        pb.DoDragDrop(pb._文字列, DragDropEffects.Copy)

    End Sub


    ''' <summary>
    ''' pb2 is the cell just entered and pb3 the one before; equal Y means a horizontal move and
    ''' equal X a vertical one, and a single entry keeps that cell's own character.
    ''' </summary>
    Private Function Set文字列() As String

        Dim str As String = ""

        If Me.MemoryStringList.Count = 1 Then

            str = Me.MemoryStringList(0)._文字列

        ElseIf Me.MemoryStringList.Count >= 2 Then
            Dim pb2 As My家族図Box = Me.MemoryStringList(Me.MemoryStringList.Count - 1)
            Dim pb3 As My家族図Box = Me.MemoryStringList(Me.MemoryStringList.Count - 2)

            ' Marriage lines: sideways always draws "＝", downward draws "｜" only under "〒" or "｜",
            ' otherwise the cell is blanked.
            If Me.SelectListString = "＝" Or Me.SelectListString = "〒" Then

                If pb2._Y位置 = pb3._Y位置 Then
                    str = "＝"

                ElseIf pb2._X位置 = pb3._X位置 Then

                    If pb2._上段Box._文字列 = "〒" Or pb2._上段Box._文字列 = "｜" Then
                        str = "｜"
                    End If

                End If

            ElseIf Me.SelectListString = "Ⅱ" Then

                If pb2._X位置 = pb3._X位置 Then
                    If pb2._上段Box._文字列 = "Ⅱ" Then
                        str = "Ⅱ"
                    End If
                End If

            ElseIf Me.SelectListString = "　" Then
                str = "　"

            Else
                ' Moving sideways draws "―" and reshapes the left neighbour to join: "｜" becomes
                ' "―", then with "｜" above and below it becomes "├", or "┼" when "―" lies further
                ' left; with "｜" only below it becomes "┬".
                If pb2._Y位置 = pb3._Y位置 Then
                    If pb2._左隣Box._文字列 = "｜" Then
                        pb2._左隣Box._文字列 = "―"
                    End If
                    If pb2._左隣_上段Box._文字列 = "｜" And pb2._左隣_下段Box._文字列 = "｜" Then
                        If pb2._左隣_左Box._文字列 = "―" Then
                            pb2._左隣Box._文字列 = "┼"
                        Else
                            pb2._左隣Box._文字列 = "├"
                        End If
                    ElseIf pb2._左隣_下段Box._文字列 = "｜" Then
                        pb2._左隣Box._文字列 = "┬"
                    End If
                    str = "―"
                ElseIf pb2._X位置 = pb3._X位置 Then

                    If pb2._上段Box._文字列 = "―" Then
                        pb2._上段Box._文字列 = "｜"
                    End If

                    If pb2._上段_左Box._文字列 = "―" Then
                        pb2._上段Box._文字列 = "┐"
                    ElseIf pb2._上段_右Box._文字列 = "―" Then
                        pb2._上段Box._文字列 = "┌"
                    End If

                    If pb2._上段_左Box._文字列 = "―" And pb2._上段_右Box._文字列 = "―" And pb2._上段_上Box._文字列 = "｜" Then
                        pb2._上段Box._文字列 = "┼"
                    ElseIf pb2._上段_右Box._文字列 = "―" And pb2._上段Box._文字列 = "｜" Then
                        pb2._上段Box._文字列 = "├"
                    ElseIf pb2._上段_左Box._文字列 = "―" And pb2._上段Box._文字列 = "｜" And pb2._上段_上Box._文字列 = "" Then
                        pb2._上段Box._文字列 = "┤"
                    End If
                    str = "｜"
                End If
            End If

        Else
            str = ""
        End If

        Return str
    End Function

    ''' <summary>
    ''' Clearing pushes a snapshot so undo can bring the cleared diagram back.
    ''' </summary>
    Private Sub brnクリア_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles brnクリア.Click

        If MsgBox("編集中の家族図をクリアします。よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim seq As Integer = 0

        Dim ctr As System.Windows.Forms.Control
        Dim pb As My家族図Box
        For Each ctr In Me.Panel1.Controls
            pb = TryCast(ctr, My家族図Box)
            pb._文字列 = ""

        Next

        Screen2CashDataList()

    End Sub

    ''' <summary>
    ''' Restores the string held in Load時Data; as in Data2Screen, a shorter string blanks the cells
    ''' past its end.
    ''' </summary>
    Private Sub btn編集前_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btn編集前.Click

        If MsgBox("家族図を編集前の状態に戻します。よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim seq As Integer = 0

        Dim ctr As System.Windows.Forms.Control
        Dim pb As My家族図Box
        For Each ctr In Me.Panel1.Controls
            pb = TryCast(ctr, My家族図Box)
            seq += 1
            pb._文字列 = Mid(Me.Load時Data, seq, 1)

        Next

        Screen2CashDataList()

    End Sub

    ''' <summary>
    ''' Encodes the grid exactly as Screen2Data does and appends it; undo is enabled only when there
    ''' is a state before the newest one.
    ''' </summary>
    Private Sub Screen2CashDataList()
        Dim sb As New StringBuilder
        Dim pb As My家族図Box
        Dim ctr As System.Windows.Forms.Control

        For Each ctr In Me.Panel1.Controls
            pb = TryCast(ctr, My家族図Box)
            If pb Is Nothing Then
                sb.Append("　")
            ElseIf pb._文字列 = "" Then
                sb.Append("　")
            Else
                sb.Append(pb._文字列)
            End If
        Next
        Me.CashDataList.Add(sb.ToString)

        If CashDataList.Count > 1 Then
            Me.btn戻す.Enabled = True
        Else
            Me.btn戻す.Enabled = False
        End If
    End Sub

    'CashDataList  説明

    'CashDataList の0番目には Loadした時のデータが保存されるので
    '１つ前に戻すは　CashDataList のカウントが１より大きければ反応することになる。

    Private Sub btn戻す_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btn戻す.Click
        Dim seq As Integer = 0
        ' Shows the snapshot m戻すInt steps back from the newest: with 4 snapshots, clicks show
        ' entries 2, 1, then 0.
        Me.m戻すInt += 1

        Dim ctr As System.Windows.Forms.Control
        Dim pb As My家族図Box
        For Each ctr In Me.Panel1.Controls
            pb = TryCast(ctr, My家族図Box)
            seq += 1
            pb._文字列 = Mid(Me.CashDataList.Item(Me.CashDataList.Count - (1 + Me.m戻すInt)), seq, 1)
        Next

        ' When the oldest entry has been shown (4 = 3 + 1 in the example), the history restarts
        ' with one snapshot of the current grid and undo is disabled.
        If CashDataList.Count = Me.m戻すInt + 1 Then
            Me.m戻すInt = 0
            Me.CashDataList = New List(Of String)
            Screen2CashDataList()
            Me.btn戻す.Enabled = False
            Exit Sub
        End If

    End Sub

    Private Sub btn複写_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btn複写.Click
        Dim Data_利用者_基本 As cデータ_利用者_基本
        Dim msg As String = "データが存在しません。"

        Data_利用者_基本 = New cデータ_利用者_基本
        ' Looks up the selected user's row by key, doubling single quotes so the key stays inside
        ' the SQL literal.
        Data_利用者_基本.LoadData("M_利用者_個人", String.Format("[PK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")), "")
        If Data_利用者_基本.家族図 <> "" Then
            Dim result As MsgBoxResult = MsgBox("利用者情報から複写した家族構成図で上書きします。" + vbCrLf + "よろしいですか？", MsgBoxStyle.YesNo)
            If result = MsgBoxResult.No Then
                Exit Sub
            Else
                Me._家族図データ = Data_利用者_基本.家族図
                Data2Screen()

                ' The copied diagram is pushed onto the undo history like any other edit.
                Screen2CashDataList()
            End If
        Else
            MsgBox(msg)
        End If
    End Sub


    ''' <summary>
    ''' Key, diagram text and list position of the selected template; the position is reapplied
    ''' whenever the list is reloaded.
    ''' </summary>
    Private 選択中_文例キー As String = ""
    Private 選択中_文例家族図 As String = ""
    Private 選択中_Index As Integer = -1
    ''' <summary>
    ''' Lists this screen's templates newest first, showing the Japanese-era creation date plus the
    ''' name, with 更新キー as each item's key.
    ''' </summary>
    Private Sub Set文例データToList()
        Dim str作成日 As String
        Dim str文例名 As String

        Dim rs As cAdo = fc.AdoObj_Seq
        With rs
            .GetRs(String.Format("Select * From [{0}] {1} {2} {3}", _
                                    "M_文例設定", mAdo.AdoMakeSqlWhere("", False), "[項目名] = '家族図'", "order by [レコード作成情報] desc"))

            With Me.MySelectList1
                .ListClear()
                .BeginUpdate()

                Do Until rs.EOF
                    str作成日 = fc.d日付関係.和暦YMD(rs.GetDate("レコード作成情報"), False)
                    str文例名 = rs.GetString("文例２")
                    .ListAdd(New cComboData(str作成日 & "　" & str文例名, rs.GetString("更新キー")))

                    rs.MoveNext()
                Loop
                .ListIndex = 選択中_Index
                .EndUpadte()
            End With
        End With
    End Sub

    ''' <summary>
    ''' Loads the clicked template's diagram and name by key and draws the diagram in the preview
    ''' control; if no row is found, the previous diagram text stays selected.
    ''' </summary>
    Private Sub cmb文例リスト_SelectedValueChanged(ByVal Index As Integer, ByRef obj As cComboData) Handles MySelectList1._MyListClick
        Dim item As cComboData = obj

        If item IsNot Nothing Then 選択中_文例キー = item.内部キー

        Dim rs As cAdo = fc.AdoObj_Seq
        With rs
            .GetRs(String.Format("Select Top 50 * From [{0}] {1} [更新キー] = '{2}'", "M_文例設定", mAdo.AdoMakeSqlWhere("", False), Replace(選択中_文例キー, "'", "''"), "", ""))
            If rs.EOF = False Then
                選択中_文例家族図 = .GetString("文例")
                Me.txt文例名称.Text = .GetString("文例２")
            End If
        End With

        選択中_Index = Index

        Me.My家族図_画面用1.Data2Screen(選択中_文例家族図, False)

    End Sub

    ''' <summary>
    ''' Screen2Data must run first so the template stores the grid as it is now, not the string from
    ''' load time.
    ''' </summary>
    Private Sub btn文例登録_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btn文例登録.Click
        If Me.txt文例名称.Text = "" Then
            MsgBox("「文例名称」を入力してください。")
            Exit Sub
        End If

        Dim result As MsgBoxResult = MsgBox("編集している家族図を、文例へ新規登録します。" + vbCrLf + "よろしいですか？", MsgBoxStyle.YesNo)
        If result = MsgBoxResult.No Then
            Exit Sub
        End If

        Me.Screen2Data()

        文例登録()

        選択中_Index = 0
        Set文例データToList()
    End Sub
    Private Sub 文例登録()
        Dim rs As cAdo

        rs = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

        ' The filter matches rows whose key is null, giving an updatable recordset to append the
        ' new row to.
        rs.GetRs_Update("M_文例設定", String.Format("[{0}] Is Null", "更新キー"))

        rs.Append()
        rs.SetString("項目名", "家族図")
        rs.SetString("文例", Me._家族図データ)
        rs.SetString("文例２", Me.txt文例名称.Text)
        rs.Update()

        UnLockDB(rs, "", Date.MinValue)
    End Sub
    ''' <summary>
    ''' Refuses to overwrite without a selected template key and a name, and captures the grid
    ''' before writing.
    ''' </summary>
    Private Sub btn文例更新_Click(ByVal sender As System.Object, ByVal e As EventArgs)
        If 選択中_文例キー = "" Then
            MsgBox("文例が選択されていません。")
            Exit Sub
        End If

        If Me.txt文例名称.Text = "" Then
            MsgBox("「文例名称」を入力してください。")
            Exit Sub
        End If

        Dim result As MsgBoxResult = MsgBox("現在選択している文例へ、編集中の家族図を上書き保存します。" + vbCrLf + "よろしいですか？", MsgBoxStyle.YesNo)
        If result = MsgBoxResult.No Then
            Exit Sub
        End If

        Me.Screen2Data()

        文例更新()

        Set文例データToList()
    End Sub
    Private Sub 文例更新()
        Dim rs As cAdo

        rs = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

        ' Overwrites only the row with the selected key; if it no longer exists nothing is written
        ' but the lock is still released.
        rs.GetRs_Update("M_文例設定", String.Format("[更新キー] = '{0}'", Replace(選択中_文例キー, "'", "''")))

        If rs.EOF = False Then
            rs.SetString("文例", Me._家族図データ)
            rs.SetString("文例２", Me.txt文例名称.Text)
            rs.Update()
        End If

        UnLockDB(rs, "", Date.MinValue)
    End Sub

    ''' <summary>
    ''' With no template selected the diagram text is empty, so copying blanks the whole grid.
    ''' </summary>
    Private Sub btn文例複写_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btn文例複写.Click
        Dim result As MsgBoxResult = MsgBox("編集中の家族図に上書きされます。" + vbCrLf + "よろしいですか？", MsgBoxStyle.YesNo)
        If result = MsgBoxResult.No Then
            Exit Sub
        End If

        Me._家族図データ = 選択中_文例家族図
        Data2Screen()

        Screen2CashDataList()
    End Sub
    ''' <summary>
    ''' After deleting, the key is cleared so update and delete need a fresh selection.
    ''' </summary>
    Private Sub btn文例削除_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btn文例削除.Click
        Dim rs As cAdo

        If 選択中_文例キー = "" Then
            MsgBox("文例が選択されていません。")
            Exit Sub
        End If

        Dim result As MsgBoxResult = MsgBox("選択中の文例を削除します。" + vbCrLf + "よろしいですか？", MsgBoxStyle.YesNo)
        If result = MsgBoxResult.No Then
            Exit Sub
        End If

        rs = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

        rs.GetRs_Update("M_文例設定", String.Format("[更新キー] = '{0}'", Replace(選択中_文例キー, "'", "''")))

        If rs.EOF = False Then
            rs.Delete()
            rs.Update()
        End If

        UnLockDB(rs, "", Date.MinValue)

        Set文例データToList()
        選択中_文例キー = ""
    End Sub

End Class
