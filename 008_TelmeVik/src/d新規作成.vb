''' <summary>
''' New-record choice: RadioButton1 starts from a blank screen, RadioButton2 copies the record on
''' the screen. OK returns the choice, キャンセル drops the new record.
''' </summary>
Public Class d新規作成
    Inherits Form

    Public RadioButton1 As New RadioButton With {.Text = "新規に作成する（空白の画面）", .AutoSize = True, .Checked = True}
    Public RadioButton2 As New RadioButton With {.Text = "表示中の内容を複写して作成する", .AutoSize = True}

    Public Sub New()
        組み立て(Me, "新規作成", RadioButton1, RadioButton2)
    End Sub

    ''' <summary>
    ''' Lays a small fixed dialog out top-down: the given rows, then OK and キャンセル as its Accept and
    ''' Cancel buttons. The other choice dialogs are built the same way.
    ''' </summary>
    Friend Shared Sub 組み立て(ByVal f As Form, ByVal title As String, ByVal ParamArray rows() As Control)
        f.Text = title
        f.FormBorderStyle = FormBorderStyle.FixedDialog
        f.MaximizeBox = False : f.MinimizeBox = False : f.ShowInTaskbar = False
        f.StartPosition = FormStartPosition.CenterParent
        f.AutoSize = True : f.AutoSizeMode = AutoSizeMode.GrowAndShrink
        f.Padding = New Padding(16)
        Dim p As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True}
        p.Controls.AddRange(rows)
        Dim bp As New FlowLayoutPanel With {.AutoSize = True}
        Dim btnOK As New Button With {.Name = "OK_Button", .Text = "OK", .DialogResult = DialogResult.OK}
        Dim btnCancel As New Button With {.Name = "Cancel_Button", .Text = "キャンセル", .DialogResult = DialogResult.Cancel}
        bp.Controls.AddRange(New Control() {btnOK, btnCancel})
        p.Controls.Add(bp)
        f.AcceptButton = btnOK
        f.CancelButton = btnCancel
        f.Controls.Add(p)
    End Sub
End Class
