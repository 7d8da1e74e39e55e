' Modal dialog that reports OK or Cancel to its caller through DialogResult, enabling OK only
' while the combo box's selected item has a non-empty internal key.
Imports System.Windows.Forms

Public Class dlg居宅介護支援_体制加算設定

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' DialogResult is set before closing so the caller's ShowDialog returns OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ComboBox23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox23.SelectedIndexChanged
        Dim cmb As cComboData = CType(CType(sender, ComboBox).SelectedItem, cComboData)
        ' With no selected item, the handler leaves OK's enabled state unchanged.
        If cmb Is Nothing Then Exit Sub
        OK_Button.Enabled = If(cmb.内部キー = "", False, True)
    End Sub

End Class
