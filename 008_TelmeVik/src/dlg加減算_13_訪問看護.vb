''' <summary>
''' Shows a year-month and two requirement texts, and presets two pairs of radio buttons from shared
''' fields that the caller must fill before the dialog loads; OK or Cancel sets DialogResult and
''' closes.
''' </summary>
Public Class dlg加減算_13_訪問看護

    Public Shared 対象年月Str As String
    Public Shared サービス提供体制強化加算 As String
    Public Shared サービス提供体制強化加算要件 As String
    Public Shared 中山間事業所加算 As String
    Public Shared 中山間事業所加算要件 As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub dlg加減算_13_訪問看護_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        lbl対象年月.Text = 対象年月Str

        lbl中山間事業所加算要件.Text = 中山間事業所加算要件
        ' The なし button is checked first so it stays selected unless the stored value converts to
        ' exactly 2.
        radio中山間事業所_なし.Checked = True
        radio中山間事業所_加算.Checked = (2 = fc.ToInt(中山間事業所加算, False))

        lblサービス提供体制強化加算要件.Text = サービス提供体制強化加算要件
        radio提供サービス体制強化加算_なし.Checked = True
        radio提供サービス体制強化加算_あり.Checked = (2 = fc.ToInt(サービス提供体制強化加算, False))

    End Sub
End Class
