''' <summary>
''' A dialog for choosing one of three en.印刷_セキュリティ考慮 values for PropIni.PrintOption個人情報印刷抑止. On
''' load, the radio buttons show the saved value. OK writes the chosen value back to PropIni, copies
''' it into PropRes and closes. Cancel closes without changing either.
''' </summary>
Public Class dlg印刷_被保険者証

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If radio個人情報保護_なし.Checked Then PropIni.PrintOption個人情報印刷抑止 = en.印刷_セキュリティ考慮.考慮しない
        If radio個人情報保護_虫食い.Checked Then PropIni.PrintOption個人情報印刷抑止 = en.印刷_セキュリティ考慮.一部虫食い
        If radio個人情報保護_塗り潰し.Checked Then PropIni.PrintOption個人情報印刷抑止 = en.印刷_セキュリティ考慮.全部墨塗り

        ' This copy runs after all three checks. If no radio is checked, the earlier PropIni value
        ' is kept and copied unchanged.
        PropRes.IsDlgPrintSecretType = PropIni.PrintOption個人情報印刷抑止

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg印刷_被保険者証_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each radio is set from an equality test, so at most one is checked. A saved value
        ' matching none of the three leaves all of them unchecked.
        radio個人情報保護_なし.Checked = (PropIni.PrintOption個人情報印刷抑止 = en.印刷_セキュリティ考慮.考慮しない)
        radio個人情報保護_虫食い.Checked = (PropIni.PrintOption個人情報印刷抑止 = en.印刷_セキュリティ考慮.一部虫食い)
        radio個人情報保護_塗り潰し.Checked = (PropIni.PrintOption個人情報印刷抑止 = en.印刷_セキュリティ考慮.全部墨塗り)
    End Sub

End Class
