''' <summary>
''' Modal dialog for one option: on load the checkbox mirrors PropIni's setting, OK writes the
''' checkbox back and closes with OK, and Cancel closes without changing the setting.
''' </summary>
Public Class dlg利用者情報CSV出力

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Stored before closing, so the caller sees the new value once the dialog returns OK.
        PropIni.Is利用者情報CSV出力_無効の利用者も出力する = chk無効の利用者も出力する.Checked
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg利用者情報CSV出力_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chk無効の利用者も出力する.Checked = PropIni.Is利用者情報CSV出力_無効の利用者も出力する
    End Sub
End Class
