''' <summary>
''' Builds a text-box context menu with two picker items (履歴 and 文例) for a given table and field,
''' followed by undo and the standard clipboard items. Each picker item finds its target TextBox
''' through mBrivariaModule.SendTextBox and shows its dialog owned by that box's top-level form. It
''' then overwrites or inserts the dialog's 値, depending on Flg上書 or Flg挿入. Before writing, the text
''' is checked against MaxLength and against the line limit from Text行数.Get最大行数, where 0 means no
''' limit. If a limit would be exceeded, the write is cancelled with a message.
''' </summary>
Public Class cMy福祉用具ContextMenu
    Inherits ContextMenuStrip

    ''' <summary>
    ''' Both picker items get the same table, field and display string, and the display string
    ''' defaults to an empty string.
    ''' </summary>
    Public Sub New(ByVal Tbl_NAME As String, ByVal Field_NAME As String, Optional ByVal DisplayString履歴Or文例 As String = "")
        Me.Items.Add(New ContItem履歴_福祉用具(Tbl_NAME, Field_NAME, DisplayString履歴Or文例))
        Me.Items.Add(New ContItem文例_福祉用具(Tbl_NAME, Field_NAME, DisplayString履歴Or文例))
        Me.Items.Add(New ToolStripSeparator())
        Me.Items.Add(New ContItem元に戻す())
        Me.Items.Add(New ToolStripSeparator())
        Me.Items.Add(New ContItem切り取り())
        Me.Items.Add(New ContItemコピー())
        Me.Items.Add(New ContItem貼り付け())
        Me.Items.Add(New ContItem削除())
        Me.Items.Add(New ContItemすべて選択())
    End Sub

End Class

Public Class ContItem履歴_福祉用具
    Inherits ToolStripMenuItem

    Private mTbl_NAME As String
    Private mField_NAME As String
    Private DisplayString As String

    Public Sub New(ByVal Tbl_NAME As String, ByVal Field_NAME As String, ByVal iDisplayString As String)
        mTbl_NAME = Tbl_NAME
        mField_NAME = Field_NAME
        DisplayString = iDisplayString
        Me.Text = "履歴"
    End Sub

    Private Sub ContItem履歴_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Dim txt As TextBox = mBrivariaModule.SendTextBox(Me, sender)
        Dim dlg As Dlg履歴
        ' The limit is read before the dialog opens. A value of 0 skips the line check below, just
        ' as a MaxLength of 0 skips the length check.
        Dim maxLines As Integer = Text行数.Get最大行数(txt)
        dlg = New Dlg履歴(mTbl_NAME, mField_NAME, txt.MaxLength, DisplayString, "")
        dlg.ShowDialog(txt.TopLevelControl)
        Dim work As TextBox
        If dlg.Flg上書 Then
            ' For an overwrite only the new text's length counts, because the old text is
            ' discarded; with MaxLength 100, a 120-character 値 aborts.
            If txt.MaxLength <> 0 AndAlso txt.MaxLength < dlg.値.Length Then
                MsgBox("最大文字数を超えてしまうため、文章の上書を中止します。最大文字数：" & txt.MaxLength.ToString(), MsgBoxStyle.OkOnly)
                Return
            End If
            ' A blank scratch box with the target's font, size and multiline setting lets Check行数
            ' count the lines of the new text alone, since the old text will be cleared.
            work = New TextBox()
            work.Font = txt.Font
            work.Size = txt.Size
            work.Multiline = txt.Multiline
            If maxLines <> 0 AndAlso maxLines < Text行数.Check行数(work, work.Text, dlg.値) Then
                MsgBox("最大行数を超えてしまうため、文章の上書を中止します。最大行数：" & maxLines.ToString(), MsgBoxStyle.OkOnly)
                Return
            End If
            ' Clearing first leaves an empty selection, so assigning SelectedText makes 値 the
            ' whole content.
            txt.Text = ""
            txt.SelectedText = dlg.値
        ElseIf dlg.Flg挿入 Then
            ' An insert keeps the existing text, so its length is added; with MaxLength 100, 80
            ' existing and 30 new characters are refused.
            If txt.MaxLength <> 0 AndAlso txt.MaxLength < txt.Text.Length + dlg.値.Length Then
                MsgBox("最大文字数を超えてしまうため、文章の挿入を中止します。最大文字数：" & txt.MaxLength.ToString(), MsgBoxStyle.OkOnly)
                Return
            End If
            ' Here the real box is measured with its current text plus 値.
            If maxLines <> 0 AndAlso maxLines < Text行数.Check行数(txt, txt.Text, dlg.値) Then
                MsgBox("最大行数を超えてしまうため、文章の挿入を中止します。最大行数：" & maxLines.ToString(), MsgBoxStyle.OkOnly)
                Return
            End If
            txt.SelectedText = dlg.値
        End If
    End Sub

End Class

Public Class ContItem文例_福祉用具
    Inherits ToolStripMenuItem

    Private mTbl_NAME As String
    Private mField_NAME As String
    Private DisplayString As String

    Public Sub New(ByVal Tbl_NAME As String, ByVal Field_NAME As String, ByVal iDisplayString As String)
        mTbl_NAME = Tbl_NAME
        mField_NAME = Field_NAME
        DisplayString = iDisplayString
        Me.Text = "文例"
    End Sub

    Private Sub ContItem文例_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Dim dlg As Dlg文例
        Dim txt As TextBox = mBrivariaModule.SendTextBox(Me, sender)
        Dim maxLines As Integer = Text行数.Get最大行数(txt)
        ' The flow matches the 履歴 item, except that this dialog takes one argument fewer and an
        ' overwrite also moves the caret.
        dlg = New Dlg文例(mTbl_NAME, mField_NAME, txt.MaxLength, DisplayString)
        dlg.ShowDialog(txt.TopLevelControl)
        Dim work As TextBox
        If dlg.Flg上書 Then
            If txt.MaxLength <> 0 AndAlso txt.MaxLength < dlg.値.Length Then
                MsgBox("最大文字数を超えてしまうため、文章の上書を中止します。最大文字数：" & txt.MaxLength.ToString(), MsgBoxStyle.OkOnly)
                Return
            End If
            work = New TextBox()
            work.Font = txt.Font
            work.Size = txt.Size
            work.Multiline = txt.Multiline
            If maxLines <> 0 AndAlso maxLines < Text行数.Check行数(work, work.Text, dlg.値) Then
                MsgBox("最大行数を超えてしまうため、文章の上書を中止します。最大行数：" & maxLines.ToString(), MsgBoxStyle.OkOnly)
                Return
            End If
            txt.Text = ""
            txt.SelectedText = dlg.値
            ' Moves the caret past the inserted text and collapses the selection.
            txt.SelectionStart += txt.SelectionLength
            txt.SelectionLength = 0
        ElseIf dlg.Flg挿入 Then
            If txt.MaxLength <> 0 AndAlso txt.MaxLength < txt.Text.Length + dlg.値.Length Then
                MsgBox("最大文字数を超えてしまうため、文章の挿入を中止します。最大文字数：" & txt.MaxLength.ToString(), MsgBoxStyle.OkOnly)
                Return
            End If
            If maxLines <> 0 AndAlso maxLines < Text行数.Check行数(txt, txt.Text, dlg.値) Then
                MsgBox("最大行数を超えてしまうため、文章の挿入を中止します。最大行数：" & maxLines.ToString(), MsgBoxStyle.OkOnly)
                Return
            End If
            txt.SelectedText = dlg.値
        End If
    End Sub

End Class
