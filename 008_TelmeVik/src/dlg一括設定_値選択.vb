''' <summary>
''' Lets the user pick one value from the caller's list 参照_加減算_値List and returns it in 決定_値. On
''' load, the list becomes combo items, and an existing 決定_値 is preselected. OK accepts only a real
''' item and rejects the placeholder.
''' </summary>
Public Class dlg一括設定_値選択

    Public 参照_加減算_値List() As String  'メインフォームに定義
    Public 決定_値 As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The placeholder has an empty key, so choosing it is rejected the same way as having no
        ' selection.
        If ComboBox1.SelectedItem Is Nothing OrElse CType(ComboBox1.SelectedItem, cComboData).内部キー = "" Then
            MsgBox("値を選択してください。")
        Else
            決定_値 = CType(ComboBox1.SelectedItem, cComboData).内部キー
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg一括設定_値選択_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each s As String In 参照_加減算_値List
            ' Entries that ToInt turns into 1 or less become the placeholder item with an empty
            ' key.
            If 1 >= ToInt(s, False) Then
                ComboBox1.Items.Add(New cComboData("(値を選択してください)", ""))
                ComboBox1.SelectedIndex = 0
            Else
                Dim s表示 As String = s

                ' The display drops everything up to the first dot. For example, "2.加算" shows "加算"
                ' but keeps "2.加算" as its key.
                If InStr(s, ".") > 0 Then
                    s表示 = Mid(s表示, InStr(s表示, ".") + 1)
                End If

                Dim c As New cComboData(s表示, s)
                ComboBox1.Items.Add(c)
                ' A match found later replaces the placeholder's selection at index 0.
                If s = 決定_値 Then
                    ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1
                End If

            End If
        Next
    End Sub

End Class
