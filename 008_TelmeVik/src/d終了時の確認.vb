''' <summary>
''' Shown when a screen with unsaved edits is closed. 画面に戻る returns OK (the screen stays open so
''' the edits can be saved); 保存しないで閉じる returns Cancel.
''' </summary>
Public Class d終了時の確認
    Inherits Form

    Public Sub New()
        Me.Text = "終了時の確認"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ControlBox = False : Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.AutoSize = True : Me.AutoSizeMode = AutoSizeMode.GrowAndShrink
        Me.Padding = New Padding(16)
        Dim p As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True}
        p.Controls.Add(New Label With {.Text = "変更した内容が保存されていません。" & vbCrLf & "画面に戻って保存しますか？", .AutoSize = True})
        Dim bp As New FlowLayoutPanel With {.AutoSize = True}
        Dim btn戻る As New Button With {.Name = "btn画面に戻る", .Text = "画面に戻る", .AutoSize = True, .DialogResult = DialogResult.OK}
        Dim btn閉じる As New Button With {.Name = "btn保存しないで閉じる", .Text = "保存しないで閉じる", .AutoSize = True, .DialogResult = DialogResult.Cancel}
        bp.Controls.AddRange(New Control() {btn戻る, btn閉じる})
        p.Controls.Add(bp)
        Me.AcceptButton = btn戻る
        Me.CancelButton = btn閉じる
        Me.Controls.Add(p)
    End Sub
End Class
