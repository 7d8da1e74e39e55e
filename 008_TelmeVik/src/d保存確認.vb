''' <summary>
''' Asks whether to save the edits on the screen. はい returns Yes, いいえ (also Esc) returns No.
''' </summary>
Public Class d保存確認
    Inherits Form

    Public Sub New()
        Me.Text = "保存確認"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        ' There is no control box, so the dialog ends through its two buttons, Enter or Esc.
        Me.ControlBox = False : Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        ' GrowAndShrink fits the form to the panel plus the 16-pixel padding.
        Me.AutoSize = True : Me.AutoSizeMode = AutoSizeMode.GrowAndShrink
        Me.Padding = New Padding(16)
        Dim p As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True}
        p.Controls.Add(New Label With {.Text = "変更した内容を保存しますか？", .AutoSize = True})
        Dim bp As New FlowLayoutPanel With {.AutoSize = True}
        Dim btnYes As New Button With {.Name = "btnはい", .Text = "はい", .DialogResult = DialogResult.Yes}
        Dim btnNo As New Button With {.Name = "btnいいえ", .Text = "いいえ", .DialogResult = DialogResult.No}
        bp.Controls.AddRange(New Control() {btnYes, btnNo})
        p.Controls.Add(bp)
        ' Each button's DialogResult closes the form with Yes or No, so no click handler is
        ' needed.
        Me.AcceptButton = btnYes
        Me.CancelButton = btnNo
        Me.Controls.Add(p)
    End Sub
End Class
