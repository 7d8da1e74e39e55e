''' <summary>
''' Dialog for choosing how a schedule is re-confirmed, kept in a shared field. Load checks the
''' radio matching the field, OK stores the checked choice and closes with OK, and Cancel closes
''' leaving the field unchanged.
''' </summary>
Public Class dスケジュール再作成確認
    ''' <summary>
    ''' Shared, so the choice outlives each dialog instance and callers can read it after ShowDialog
    ''' returns OK.
    ''' </summary>
    Public Shared スケジュール再確定方法 As en.プランの確定方法 = en.プランの確定方法.内容が異なるもののみ更新
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' If neither radio is checked, the previous value stays.
        If radio確定_実績は変更せず.Checked Then
            スケジュール再確定方法 = en.プランの確定方法.内容が異なるもののみ更新
        ElseIf radio確定_再作成.Checked Then
            スケジュール再確定方法 = en.プランの確定方法.プランから実績を再作成
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub dスケジュール再作成確認_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The second = compares, so each radio is checked only when the field holds its option.
        radio確定_実績は変更せず.Checked = スケジュール再確定方法 = en.プランの確定方法.内容が異なるもののみ更新
        radio確定_再作成.Checked = スケジュール再確定方法 = en.プランの確定方法.プランから実績を再作成
    End Sub

    Private Sub radio確定_実績は変更せず_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radio確定_実績は変更せず.CheckedChanged

    End Sub
End Class
