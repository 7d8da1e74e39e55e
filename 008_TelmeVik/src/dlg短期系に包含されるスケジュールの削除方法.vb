''' <summary>
''' Asked when a short-stay schedule is saved over a period that already holds other schedules:
''' they are deleted, and CheckBox1 says whether those on the stay's first and last day go too.
''' OK keeps the choice; キャンセル deletes with the default (CheckBox1 off).
''' </summary>
Public Class dlg短期系に包含されるスケジュールの削除方法
    Inherits Form

    Public CheckBox1 As New CheckBox With {.Text = "入所日と退所日のスケジュールも削除する", .AutoSize = True}

    Public Sub New()
        d新規作成.組み立て(Me, "期間内のスケジュールの削除", New Label With {.Text = "期間内に含まれるスケジュールを削除します。", .AutoSize = True}, CheckBox1)
    End Sub
End Class
