''' <summary>
''' New-record choice: RadioButton1 starts from a blank screen, RadioButton2 copies the record on
''' the screen. OK returns the choice, キャンセル drops the new record.
''' </summary>
Public Class d新規作成
    Inherits Form

    Public RadioButton1 As New RadioButton With {.Text = "新規に作成する（空白の画面）", .AutoSize = True, .Checked = True}
    Public RadioButton2 As New RadioButton With {.Text = "表示中の内容を複写して作成する", .AutoSize = True}

    Public Sub New()
        Me.Text = "新規作成"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False : Me.MinimizeBox = False : Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.AutoSize = True : Me.AutoSizeMode = AutoSizeMode.GrowAndShrink
        Me.Padding = New Padding(16)
        Dim p As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True}
        p.Controls.AddRange(New Control() {RadioButton1, RadioButton2})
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
