' Builds the right-click menus for text boxes and for side buttons, and holds two shared text and
' date helpers. The field constructor adds every item once, and each time the menu opens it shows
' only the items whose text is on a list chosen from the field name. Each item's click handler
' gets its target TextBox from SendTextBox and writes a dialog's result into the selection.
' Insertions from the history and template items are first checked against MaxLength and against a
' line limit read from the box's Tag by Text行数. The side-button constructor builds a one-item menu
' whose click is passed on through the _MyContextMenu_Click event.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Public Class cMyContextMenu
    Inherits ContextMenuStrip

    '↓Entryの日付コントロールから呼ばれる場合、使用
    Dim mTbl_NAME As String
    ''' <summary>
    ''' The field name chooses the visible items when the menu opens and is passed on to the
    ''' history, template and list items.
    ''' </summary>
    Dim mField_NAME As String

    ''' <summary>
    ''' Adds every item once, in display order. Visibility is decided later, when the menu opens, so
    ''' items are never added or removed after this. The two combos are only passed on to the
    ''' template item.
    ''' </summary>
    Sub New(ByVal Tbl_NAME As String, ByVal Field_NAME As String, Optional ByVal DisplayString履歴Or文例 As String = "", _
            Optional ByRef _cmb分類 As MySentakuCombo = Nothing, Optional ByRef _cmb場所 As MySentakuCombo = Nothing)

        mTbl_NAME = Tbl_NAME
        mField_NAME = Field_NAME
        Me.Items.Add(New ContItem履歴(mTbl_NAME, mField_NAME, DisplayString履歴Or文例))
        Me.Items.Add(New ContItem文例(mTbl_NAME, mField_NAME, DisplayString履歴Or文例, _cmb分類, _cmb場所))
        Me.Items.Add(New ContItem期間)
        Me.Items.Add(New ContItem日付)
        Me.Items.Add(New ContItemヒストリー(mField_NAME))
        Me.Items.Add(New ContItem事業所)
        Me.Items.Add(New ToolStripSeparator())
        Me.Items.Add(New ContItem元に戻す)
        Me.Items.Add(New ToolStripSeparator())
        Me.Items.Add(New ContItem切り取り)
        Me.Items.Add(New ContItemコピー)
        Me.Items.Add(New ContItem貼り付け)
        Me.Items.Add(New ContItem削除)
        Me.Items.Add(New ContItemすべて選択)
    End Sub

#Region "コントロールがフィールド用"


    ''' <summary>
    ''' 表示するメニューの切り替え
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cMyContextMenu_Opening1(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Opening

        ' When the menu opens on something other than a TextBox, visibility is left as it was last
        ' set. A new menu starts with all items showing.
        If Not TypeOf SourceControl Is TextBox Then
            Exit Sub
        Else


            Dim mTextBox = TryCast(SourceControl, TextBox)
            Dim VisibleMenu = New List(Of String)

            ' The empty entry matches items whose Text is empty, such as the separators, so they
            ' stay visible. The edit commands added next are shown for every field.
            VisibleMenu.Add("")
            VisibleMenu.Add("元に戻す")
            VisibleMenu.Add("切り取り")
            VisibleMenu.Add("コピー")




            VisibleMenu.Add("貼り付け")
            VisibleMenu.Add("削除")
            VisibleMenu.Add("すべて選択")


            ' Each case adds only the extra items that field needs. The strings must equal the
            ' items' Text exactly, or those items stay hidden.
            Select Case mField_NAME

                Case "長期目標", "短期目標"
                    VisibleMenu.Add("履歴")
                    VisibleMenu.Add("文例")

                    Call StripMenuChanged(VisibleMenu)
                Case "提供事業所", "事業所"
                    VisibleMenu.Add("事業所")

                    Call StripMenuChanged(VisibleMenu)

                Case "サービス種別", "頻度", _
                     "照会先", "回答者氏名", _
                     "病名_1", "病名_2", "病名_3", "病名_4", _
                     "医療機関_1", "医療機関_2", "医療機関_3", "医療機関_4"


                    VisibleMenu.Add("履歴(リスト)")

                    Call StripMenuChanged(VisibleMenu)
                    Exit Sub

                Case "長期目標_期間", "短期目標_期間", _
                     "期間"
                    VisibleMenu.Add("期間")
                    Call StripMenuChanged(VisibleMenu)
                    Exit Sub

                Case "担当者会議（出席者）"
                    VisibleMenu.Add("履歴(リスト)")
                    Call StripMenuChanged(VisibleMenu)
                Case "照会年月日ver3", "回答年月日ver3", _
                     "新_年月日_1", _
                     "新_年月日_2", _
                     "新_年月日_3", _
                     "新_年月日_4", _
                     "診断名1_発症年月日", _
                     "診断名2_発症年月日", _
                     "診断名3_発症年月日"
                    VisibleMenu.Add("日付")
                    Call StripMenuChanged(VisibleMenu)
                    Exit Sub

                ' This field gets only the separators and the edit commands.
                Case "利用者年齢"
                    Call StripMenuChanged(VisibleMenu)

                Case "実績報告FAX送信票コメント", "到達確認FAXコメント"
                    VisibleMenu.Add("文例")
                    Call StripMenuChanged(VisibleMenu)

                ' A field not listed above gets 履歴 and 文例, but an empty field name gets only the
                ' edit commands.
                Case Else

                    If mField_NAME = "" Then
                        Call StripMenuChanged(VisibleMenu)

                    Else
                        VisibleMenu.Add("履歴")
                        VisibleMenu.Add("文例")
                        Call StripMenuChanged(VisibleMenu)

                    End If

            End Select

        End If
    End Sub

    ''' <summary>
    ''' コントロールフィールドよっての表示アイテムの切り替え
    ''' </summary>
    ''' <param name="VisibleMenuList">表示するアイテムを列挙し渡す</param>
    ''' <remarks></remarks>
    Private Sub StripMenuChanged(ByVal VisibleMenuList As List(Of String))

        ' For each item the inner loop sets Visible to False on every mismatch until a match sets
        ' True and exits. So an item ends visible exactly when its Text is in the list.
        For Each item As ToolStripItem In Me.Items
            For Each str As String In VisibleMenuList
                If item.Text = str Then
                    item.Visible = True
                    Exit For
                Else
                    item.Visible = False
                End If
            Next

        Next

    End Sub

#End Region


#Region "サイドバー設定用"

    ''' <summary>
    ''' Raised with the clicked item's text, so that handlers outside this class can react to the
    ''' side-button settings item.
    ''' </summary>
    Public Event _MyContextMenu_Click(ByVal m機能文字列 As String)
    ''' <summary>
    ''' サイドバーボタン設定用
    ''' </summary>
    ''' <param name="iサイドボタン_番号"></param>
    ''' <remarks></remarks>
    Sub New(ByVal iサイドボタン_番号 As Integer)

        ' The number is stored here, but no shown member reads it.
        mサイドボタン_番号 = iサイドボタン_番号
        Dim m As New ContextItemダイアログ設定
        AddHandler m._MyContexMenu_SideButton_Click, AddressOf ContextItemダイアログ設定_MyContexMenu_SideButton_Click
        Me.Items.Add(m)
    End Sub
    Dim mサイドボタン_番号 As Integer

    ''' <summary>
    ''' Passes the inner item's click on to this menu's own event, with the same string.
    ''' </summary>
    Private Sub ContextItemダイアログ設定_MyContexMenu_SideButton_Click(ByVal iクリック文字列 As String)
        RaiseEvent _MyContextMenu_Click(iクリック文字列)
    End Sub

    Public Class ContextItemダイアログ設定
        Inherits ToolStripMenuItem
        Sub New()
            Me.Text = "サイドボタンの設定..."
        End Sub
        ''' <summary>
        ''' Raises its event with its own caption, "サイドボタンの設定...", which is the string listeners
        ''' receive.
        ''' </summary>
        Private Sub Me_Click(sender As Object, e As EventArgs) Handles Me.Click
            RaiseEvent _MyContexMenu_SideButton_Click(Me.Text)
        End Sub

        Public Event _MyContexMenu_SideButton_Click(ByVal iクリック文字列 As String)

    End Class
    ''' <summary>
    ''' Opens the basic user-information page through Run.DispatchPage. The side-button constructor
    ''' does not add this item.
    ''' </summary>
    Public Class ContextItem利用者_基本
        Inherits ToolStripMenuItem
        Sub New()
            Me.Text = "利用者情報(基本)"
        End Sub
        Private Sub Me_Click(sender As Object, e As EventArgs) Handles Me.Click
            Run.DispatchPage(en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_基本, 0, False)
        End Sub
    End Class
#End Region


End Class

#Region "共通部分"

''' <summary>
''' Opens the history dialog for the table and field, and either replaces the box's text with the
''' chosen value or inserts it at the caret.
''' </summary>
Public Class ContItem履歴
    Inherits ToolStripMenuItem

    '↓Entryの日付コントロールから呼ばれる場合、使用
    Dim mTbl_NAME As String
    Dim mField_NAME As String
    Dim DisplayString As String

    Public Sub New(ByVal Tbl_NAME As String, ByVal Field_NAME As String, ByVal iDisplayString As String)
        mTbl_NAME = Tbl_NAME
        mField_NAME = Field_NAME
        DisplayString = iDisplayString

        Me.Text = "履歴"

    End Sub
    Private Sub ContItem履歴_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        ' This handler relies on SendTextBox to find the target box. The next lines read tb
        ' without checking it.
        Dim tb As TextBox = SendTextBox(Me, sender)

        ' The field name is overwritten, not copied, so later clicks on this item also use 支援経過内容.
        If mField_NAME = "経過記録_内容" Then
            mField_NAME = "支援経過内容"
        End If
        Using dlg As New Dlg履歴(mTbl_NAME, mField_NAME, tb.MaxLength, Me.DisplayString, "")

        dlg.ShowDialog(tb.TopLevelControl)
        ' On overwrite the text is cleared first and the value is set through SelectedText, so the
        ' whole box ends up holding only the value.
        If dlg.Flg上書 Then
            tb.Text = ""
            tb.SelectedText = dlg.値
        ElseIf dlg.Flg挿入 Then
            ' A MaxLength of 0 skips this check. The whole current text is counted, even text that
            ' is selected and would be replaced. For example, MaxLength 100, 90 characters and a
            ' 15-character value give 105, so the insert is stopped.
            If tb.MaxLength <> 0 Then
                If tb.MaxLength < tb.Text.Length + dlg.値.Length Then
                    MsgBox("最大文字数を超えてしまうため、文章の挿入を中止します。" & "最大文字数：" & tb.MaxLength.ToString)
                    Exit Sub
                End If
            End If
            ' A line limit of 0 means the box has no limit in its Tag. Otherwise the text is laid
            ' out with the value inserted, and the insert is stopped if the resulting line count
            ' is above the limit.
            Dim im As Integer = Text行数.Get最大行数(tb)
            If im <> 0 Then
                If im < Text行数.Check行数(tb, tb.Text, dlg.値) Then
                    MsgBox("最大行数を超えてしまうため、文章の挿入を中止します。" & "最大行数：" & im.ToString)
                    Exit Sub
                End If
            End If
            tb.SelectedText = dlg.値
        End If
        End Using

    End Sub
End Class

''' <summary>
''' Opens a template dialog. For the field 経過記録_内容 it uses a dedicated dialog that can also fill the
''' category and place combos.
''' </summary>
Public Class ContItem文例
    Inherits ToolStripMenuItem

    '↓Entryの日付コントロールから呼ばれる場合、使用
    Dim mTbl_NAME As String
    Dim mField_NAME As String
    Dim DisplayString As String
    Dim cmb分類 As MySentakuCombo
    Dim cmb場所 As MySentakuCombo

    ''' <summary>
    ''' The combos are stored as given and may be Nothing. In that case the dedicated dialog's
    ''' category and place are ignored.
    ''' </summary>
    Public Sub New(ByVal Tbl_NAME As String, ByVal Field_NAME As String, ByVal iDisplayString As String, Optional ByRef _cmb分類 As MySentakuCombo = Nothing _
                   , Optional ByRef _cmb場所 As MySentakuCombo = Nothing)
        mTbl_NAME = Tbl_NAME
        mField_NAME = Field_NAME
        DisplayString = iDisplayString
        Me.Text = "文例"
        cmb分類 = _cmb分類
        cmb場所 = _cmb場所
    End Sub

    Private Sub ContItem文例_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click

        Dim tb As TextBox = SendTextBox(Me, sender)

        ' Every field except 経過記録_内容 uses the plain template dialog with the same overwrite and
        ' insert rules as the history item.
        If mField_NAME <> "経過記録_内容" Then
            Using Dlg As New Dlg文例(mTbl_NAME, mField_NAME, tb.MaxLength, Me.DisplayString)

            Dlg.ShowDialog(tb.TopLevelControl)
            If Dlg.Flg上書 Then
                tb.Text = ""
                tb.SelectedText = Dlg.値


            ElseIf Dlg.Flg挿入 Then
                If tb.MaxLength <> 0 Then
                    If tb.MaxLength < tb.Text.Length + Dlg.値.Length Then
                        MsgBox("最大文字数を超えてしまうため、文章の挿入を中止します。" & "最大文字数：" & tb.MaxLength.ToString)

                        Exit Sub
                    End If
                End If
                Dim im As Integer = Text行数.Get最大行数(tb)
                If im <> 0 Then
                    If im < Text行数.Check行数(tb, tb.Text, Dlg.値) Then
                        MsgBox("最大行数を超えてしまうため、文章の挿入を中止します。" & "最大行数：" & im.ToString)
                        Exit Sub
                    End If
                End If
                tb.SelectedText = Dlg.値
            End If
            End Using
        Else

            ' This dialog is given the fixed title string instead of the display string passed in.
            Using Dlg As New Dlg経過記録_内容(mTbl_NAME, mField_NAME, tb.MaxLength, "経過記録 内容")

            Dlg.ShowDialog(tb.TopLevelControl)
            If Dlg.Flg上書 Then
                tb.Text = ""
                tb.SelectedText = Dlg.値
                ' The combos are updated only after a value was written. The category is set only
                ' when the dialog returns one, and the place only when it is not empty.
                If cmb分類 IsNot Nothing Then
                    If Dlg.get分類comboData IsNot Nothing Then
                        cmb分類.ComboBox1.Text = Dlg.get分類comboData.ToString
                    End If
                End If
                If cmb場所 IsNot Nothing AndAlso Dlg.get場所 <> "" Then
                    cmb場所.ComboBox1.Text = Dlg.get場所
                End If

            ElseIf Dlg.Flg挿入 Then
                If tb.MaxLength <> 0 Then
                    If tb.MaxLength < tb.Text.Length + Dlg.値.Length Then
                        MsgBox("最大文字数を超えてしまうため、文章の挿入を中止します。" & "最大文字数：" & tb.MaxLength.ToString)

                        Exit Sub
                    End If
                End If
                Dim im As Integer = Text行数.Get最大行数(tb)
                If im <> 0 Then
                    If im < Text行数.Check行数(tb, tb.Text, Dlg.値) Then
                        MsgBox("最大行数を超えてしまうため、文章の挿入を中止します。" & "最大行数：" & im.ToString)
                        Exit Sub
                    End If
                End If
                tb.SelectedText = Dlg.値
                ' An insert stopped by the length or line check exits before this point, so the
                ' combos stay unchanged.
                If cmb分類 IsNot Nothing Then
                    If Dlg.get分類comboData IsNot Nothing Then
                        cmb分類.ComboBox1.Text = Dlg.get分類comboData.ToString
                    End If
                End If
                If cmb場所 IsNot Nothing AndAlso Dlg.get場所 <> "" Then
                    cmb場所.ComboBox1.Text = Dlg.get場所
                End If
            End If
            End Using


        End If

    End Sub


End Class
'履歴(リスト)
Public Class ContItemヒストリー
    Inherits ToolStripMenuItem
    ''' <summary>
    ''' Inserts the value picked from the history list at the caret. No length or line check is made
    ''' here.
    ''' </summary>
    Private Sub ContItemヒストリー_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        Dim tb As TextBox = SendTextBox(Me, sender)

        ' The dialog gets the field name given to the constructor.
        Dim dlg As New Dlg計画書_ヒストリー挿入(mField_NAME)
        dlg.ShowDialog(tb.TopLevelControl)
        tb.SelectedText = dlg.値
        dlg.Dispose()

    End Sub

    Dim mField_NAME As String
    Public Sub New(ByVal Field_NAME As String)
        mField_NAME = Field_NAME
        Me.Text = "履歴(リスト)"
    End Sub
End Class
'期間
Public Class ContItem期間
    Inherits ToolStripMenuItem

    ''' <summary>
    ''' Inserts the period string from the period dialog at the caret. Whatever 期間Str holds after
    ''' the dialog closes is inserted.
    ''' </summary>
    Private Sub ContItem期間_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click

        Dim tb As TextBox = SendTextBox(Me, sender)

        Dim Dlg As New Dlg期間挿入
        Dlg.ShowDialog(tb.TopLevelControl)
        tb.SelectedText = Dlg.期間Str
        Dlg.Dispose()

    End Sub
    Sub New()

        Me.Text = "期間"
    End Sub
End Class
'日付
Public Class ContItem日付
    Inherits ToolStripMenuItem

    ''' <summary>
    ''' Same pattern as the period item, but with the date dialog and its 日付Str.
    ''' </summary>
    Private Sub ContItem日付_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click

        Dim tb As TextBox = SendTextBox(Me, sender)

        Dim Dlg As New Dlg日付挿入
        Dlg.ShowDialog(tb.TopLevelControl)
        tb.SelectedText = Dlg.日付Str
        Dlg.Dispose()

    End Sub
    Sub New()

        Me.Text = "日付"
    End Sub
End Class
'事業所
Public Class ContItem事業所
    Inherits ToolStripMenuItem

    Private Sub ContItem事業所_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click

        Dim tb As TextBox = SendTextBox(Me, sender)

        ' The dialog gets the target box's control name, not the field name.
        Dim Dlg As New Dlg計画書_事業所挿入(tb.Name)
        Dlg.ShowDialog(tb.TopLevelControl)
        tb.SelectedText = Dlg.値
        Dlg.Dispose()

    End Sub
    Sub New()

        Me.Text = "事業所"

    End Sub
End Class

Public Class ContItem元に戻す
    Inherits ToolStripMenuItem
    ''' <summary>
    ''' Runs TextBox.Undo on the target box.
    ''' </summary>
    Private Sub ContItem元に戻す_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click

        Dim tb As TextBox = SendTextBox(Me, sender)
        tb.Undo()

    End Sub
    Public Sub New()
        Me.Text = "元に戻す"
    End Sub


End Class
Public Class ContItem切り取り
    Inherits ToolStripMenuItem
    Private Sub ContItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        Dim tb As TextBox = SendTextBox(Me, sender)
        tb.Cut()
    End Sub
    Sub New()
        Me.Text = "切り取り"
    End Sub

End Class
Public Class ContItemコピー
    Inherits ToolStripMenuItem
    Private Sub ContItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        Dim tb As TextBox = SendTextBox(Me, sender)
        tb.Copy()
    End Sub
    Sub New()
        Me.Text = "コピー"
    End Sub


End Class
Public Class ContItem貼り付け
    Inherits ToolStripMenuItem
    Private Sub ContItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        Dim tb As TextBox = SendTextBox(Me, sender)
        tb.Paste()
    End Sub
    Sub New()
        Me.Text = "貼り付け"
    End Sub


End Class
Public Class ContItem削除
    Inherits ToolStripMenuItem
    ''' <summary>
    ''' Replaces the selection with nothing. Unlike Cut, the clipboard is left untouched.
    ''' </summary>
    Private Sub ContItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        Dim tb As TextBox = SendTextBox(Me, sender)
        tb.SelectedText = ""
    End Sub
    Sub New()
        Me.Text = "削除"
    End Sub


End Class

Public Class ContItemすべて選択
    Inherits ToolStripMenuItem
    Private Sub ContItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        Dim tb As TextBox = SendTextBox(Me, sender)
        tb.SelectAll()
    End Sub
    Sub New()
        Me.Text = "すべて選択"

    End Sub


End Class

#End Region


''' <summary>
''' Works out line limits and line counts for the checks done before inserting text.
''' </summary>
Public Class Text行数

    <DllImportAttribute("User32.Dll")> _
    Public Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    End Function
    ''' <summary>
    ''' These are the standard Win32 edit-control message numbers. EM_GETLINECOUNT returns the
    ''' number of lines as laid out in the edit control.
    ''' </summary>
    Public Const EM_GETLINECOUNT As Integer = 186
    Public Const EM_REPLACESEL As Integer = 194

    ''' <summary>
    ''' Measures in a hidden TextBox with the same font, size and Multiline setting, so wrapping is
    ''' counted as it would show in tb. The text is inserted at tb's SelectionStart: with msg "abc",
    ''' SelectionStart 1 and addmsg "XY", the text measured is "aXYbc".
    ''' </summary>
    Public Overloads Shared Function Check行数(ByVal tb As TextBox, ByVal msg As String, ByVal addmsg As String) As Integer
        'テキストを挿入した場合での行数を求めるため、新しいTextBoxを作り行数を計算します
        Using ntb As New TextBox
            ntb.Font = tb.Font
            ntb.Size = tb.Size
            ntb.Multiline = tb.Multiline
            '改行コードは無くても本体の分で数えられる
            ntb.Text = msg.Insert(tb.SelectionStart, addmsg)

            ' Getting Handle creates the window, so the count is taken from a real edit control
            ' even though the box is never shown.
            Dim result As Integer = SendMessage(ntb.Handle, EM_GETLINECOUNT, 0, 0)
            Return result
        End Using
    End Function

    ''' <summary>
    ''' Reads the line limit from the last comma-separated part of the Tag. For example, "X,L5"
    ''' gives fc.ToInt("5"), while "L5,X" or an empty Tag gives 0, meaning no limit.
    ''' </summary>
    Public Overloads Shared Function Get最大行数(ByVal tb As TextBox) As Integer

        If tb.Tag Is Nothing OrElse "" = CType(tb.Tag, String) Then
            '何もしない
            Return 0
        End If

        Dim sp() As String = Split(tb.Tag, ",")
        ' Only the first character is compared, after UCase, so "l5" works the same as "L5".
        If "L" <> UCase(Strings.Mid(sp(sp.Length - 1), 1, 1)) Then
            '何もしない
            Return 0
        End If
        Dim Length As Integer = 0
        Length = fc.ToInt(Strings.Mid(sp(sp.Length - 1), 2), False)
        Return Length
    End Function

End Class

Public Class cBrivariaMethods
    ''' <summary>
    ''' A shared background color, fixed at the RGB values 235, 240, 223.
    ''' </summary>
    Public Shared BackColor経過記録_ご家族へ公開 As Color = Color.FromArgb(235, 240, 223)

    ''' <summary>
    ''' 日付Nullの場合、指定の文字列（省略可。省略時は空文字列）を返す
    ''' </summary>
    ''' <param name="iDate"></param>
    ''' <param name="返却Str"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function Get和暦YMD_Null文字返却(iDate As Date, Optional 返却Str As String = "") As String
        ' A date that mAdo.isNullDate treats as null gives the caller's fallback text, which
        ' defaults to an empty string. Any other date is formatted by fc.d日付関係.和暦YMD.
        If mAdo.isNullDate(iDate) Then Return 返却Str
        Return fc.d日付関係.和暦YMD(iDate, False)
    End Function
End Class
