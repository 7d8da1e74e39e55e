' Confirms clearing plan or actual data: OK and Cancel set the matching DialogResult and close the
' dialog for the caller to read.
Imports System.Windows.Forms
Public Class dlgプランまたは実績のクリア確認


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub


    Private Sub dlgプランまたは実績のクリア確認_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Replaces the phrase 居住サービス in the checkbox caption with the name returned by
        ' xConst.Get居住サービス_名称.
        CheckBox1.Text = Replace(CheckBox1.Text, "居住サービス", xConst.Get居住サービス_名称)
    End Sub

End Class
