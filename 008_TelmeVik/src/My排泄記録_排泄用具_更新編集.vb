''' <summary>
''' Edits an ordered list of entries in ListBox1 that is loaded from, and returned as, a single
''' tab-separated string through SetListBoxItems and 登録済み項目. Selecting an entry copies it into
''' TextBox1 and enables the buttons, which add, overwrite, delete or move entries; each of these
''' actions raises EventHandlerItemChanged when it finishes. TextBox1 shows MSG_入力呼びかけ in red when
''' it is left empty, and the edit button refuses that text.
''' </summary>
Public Class My排泄記録_排泄用具_更新編集
    ''' <summary>
    ''' Raised after each add, edit, delete or move, passing the button's own sender and arguments;
    ''' loading through SetListBoxItems does not raise it.
    ''' </summary>
    Public Event EventHandlerItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    Private Const MSG_入力呼びかけ As String = "ここに排泄用具を入力してください"

    ''' <summary>
    ''' Replaces the list with the tab-separated pieces and drops empty ones, so "a", tab, tab, "b",
    ''' tab yields only a and b. All buttons stay disabled until an entry is selected.
    ''' </summary>
    Public Sub SetListBoxItems(ByVal arg排泄用具 As String)
        Me.ListBox1.BeginUpdate()
        Me.ListBox1.Items.Clear()

        Dim s As String
        For Each s In Split(arg排泄用具, ControlChars.Tab)
            '単なる挿入
            If "" <> s Then Me.ListBox1.Items.Add(s)
        Next

        Me.ListBox1.EndUpdate()

        buttonsEnableChange(False)
    End Sub

    Public Sub ClearTextBox()
        TextBox1.Text = ""
    End Sub

    ''' <summary>
    ''' Joins the entries with tabs and adds no trailing tab, giving "" for an empty list, so the
    ''' result can be passed back to SetListBoxItems.
    ''' </summary>
    Public ReadOnly Property 登録済み項目() As String
        Get
            登録済み項目 = ""

            Dim i As Integer

            For i = 0 To Me.ListBox1.Items.Count - 1
                '単なる挿入
                登録済み項目 &= Me.ListBox1.Items(i).ToString

                If i < Me.ListBox1.Items.Count - 1 Then 登録済み項目 &= ControlChars.Tab
            Next
        End Get

    End Property

    Private Sub UpButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        If Me.ListBox1.SelectedItems.Count = 0 Then Exit Sub
        If Me.ListBox1.SelectedIndex = 0 Then
            Exit Sub
        End If

        ' Removing the selected item and reinserting it one place earlier swaps it with the entry
        ' above; the first entry does not move.
        Dim index As Integer = Me.ListBox1.SelectedIndex - 1
        Dim selectItem As Object = Me.ListBox1.SelectedItem
        Me.ListBox1.Items.RemoveAt(index + 1)
        Me.ListBox1.Items.Insert(index, selectItem)
        Me.ListBox1.SelectedIndex = index

        RaiseEvent EventHandlerItemChanged(sender, e)
    End Sub

    Private Sub DownButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        If Me.ListBox1.SelectedItems.Count = 0 Then Exit Sub
        If Me.ListBox1.SelectedIndex = Me.ListBox1.Items.Count - 1 Then
            Exit Sub
        End If

        Dim index As Integer = Me.ListBox1.SelectedIndex + 1
        Dim selectItem As Object = Me.ListBox1.SelectedItem
        ' After the removal the list is one shorter, so inserting at the old index plus one puts
        ' the item after its former neighbour: with a, b, c and a selected, the result is b, a, c.
        Me.ListBox1.Items.RemoveAt(index - 1)
        Me.ListBox1.Items.Insert(index, selectItem)
        Me.ListBox1.SelectedIndex = index

        RaiseEvent EventHandlerItemChanged(sender, e)
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' A cleared selection is ignored, leaving the buttons and the text as they were.
        If ListBox1.SelectedItem Is Nothing Then Exit Sub

        buttonsEnableChange(True)
        ' Setting the text fires TextBox1_TextChanged, which then enables or disables btnAdd by
        ' the text's length.
        Me.TextBox1.Text = Me.ListBox1.SelectedItem.ToString

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Me.ListBox1.BeginUpdate()
        ' New entries go to the top and are selected there, which runs
        ' ListBox1_SelectedIndexChanged and re-enables all buttons.
        Me.ListBox1.Items.Insert(0, Me.TextBox1.Text)
        Me.ListBox1.Refresh()
        Me.ListBox1.EndUpdate()

        Me.ListBox1.SelectedIndex = 0

        RaiseEvent EventHandlerItemChanged(sender, e)
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Me.ListBox1.BeginUpdate()
        ' Items.Remove drops the first entry equal to the selection, so when texts repeat the
        ' earliest copy is removed.
        Me.ListBox1.Items.Remove(Me.ListBox1.SelectedItem)
        Me.ListBox1.Refresh()
        Me.ListBox1.EndUpdate()
        Me.TextBox1.Text = ""

        buttonsEnableChange(False)

        RaiseEvent EventHandlerItemChanged(sender, e)
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If Me.TextBox1.Text = MSG_入力呼びかけ Then Exit Sub
        Me.ListBox1.BeginUpdate()
        Me.ListBox1.Items(Me.ListBox1.SelectedIndex) = Me.TextBox1.Text
        Me.ListBox1.Refresh()
        Me.ListBox1.EndUpdate()

        buttonsEnableChange(True)

        RaiseEvent EventHandlerItemChanged(sender, e)
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The control starts with no selection and all buttons off.
        Me.ListBox1.SelectedIndex = -1

        buttonsEnableChange(False)
    End Sub

    Private Sub buttonsEnableChange(ByVal IsEnable As Boolean)
        Me.btnAdd.Enabled = IsEnable
        Me.btnEdit.Enabled = IsEnable
        Me.btnDelete.Enabled = IsEnable
        Me.btnUp.Enabled = IsEnable
        Me.btnDown.Enabled = IsEnable
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

        ' The placeholder keeps btnAdd off and leaves the red colour set in TextBox1_Leave; any
        ' other text enables btnAdd only when it is non-empty and restores the normal colour.
        If Me.TextBox1.Text = MSG_入力呼びかけ Then
            Me.btnAdd.Enabled = Not (Me.TextBox1.Text = MSG_入力呼びかけ)
            Exit Sub
        End If

        Me.btnAdd.Enabled = Not (Me.TextBox1.Text.Length = 0)
        Me.TextBox1.ForeColor = SystemColors.WindowText
    End Sub

    Private Sub TextBox1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        ' An empty box shows the placeholder in red when focus leaves it.
        If Me.TextBox1.Text = "" OrElse _
           Me.TextBox1.Text = MSG_入力呼びかけ Then
            Me.TextBox1.Text = MSG_入力呼びかけ
            Me.TextBox1.ForeColor = Color.Red
        End If
    End Sub

    Private Sub TextBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Enter
        ' Entering the box clears the placeholder, so typing starts in an empty, normally coloured
        ' box.
        If Me.TextBox1.Text = MSG_入力呼びかけ Then Me.TextBox1.Text = ""
        Me.TextBox1.ForeColor = SystemColors.WindowText
    End Sub
End Class
