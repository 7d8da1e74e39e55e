''' <summary>
''' Dialog whose buttons only set DialogResult to OK or Cancel and then close it, so the caller of
''' ShowDialog learns which button was pressed.
''' </summary>
Public Class dlg売掛入金管理_一覧印刷設定

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' ShowDialog returns this value to the caller once Close runs.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg売掛入金管理_一覧印刷設定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
