''' <summary>
''' Asked when a short-stay schedule is saved over a period that already holds other schedules:
''' they are deleted, and CheckBox1 says whether those on the stay's first and last day go too.
''' OK keeps the choice; キャンセル deletes with the default (CheckBox1 off).
''' </summary>
Public Class dlg短期系に包含されるスケジュールの削除方法
    Inherits Form

    Public CheckBox1 As New CheckBox With {.Text = "入所日と退所日のスケジュールも削除する", .AutoSize = True}

    Public Sub New()
        Me.Text = "期間内のスケジュールの削除"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False : Me.MinimizeBox = False : Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.AutoSize = True : Me.AutoSizeMode = AutoSizeMode.GrowAndShrink
        Me.Padding = New Padding(16)
        Dim p As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True}
        p.Controls.Add(New Label With {.Text = "期間内に含まれるスケジュールを削除します。", .AutoSize = True})
        p.Controls.Add(CheckBox1)
        Dim bp As New FlowLayoutPanel With {.AutoSize = True}
        Dim btnOK As New Button With {.Name = "OK_Button", .Text = "OK", .DialogResult = DialogResult.OK}
        Dim btnCancel As New Button With {.Name = "Cancel_Button", .Text = "キャンセル", .DialogResult = DialogResult.Cancel}
        bp.Controls.AddRange(New Control() {btnOK, btnCancel})
        p.Controls.Add(bp)
        Me.AcceptButton = btnOK
        Me.CancelButton = btnCancel
        Me.Controls.Add(p)
    End Sub
End Class
