''' <summary>
''' Shows the service provision system enhancement addition for the month. The caller sets the
''' shared fields before showing the dialog, Load copies them into the labels and picks a radio
''' button, and OK or Cancel sets DialogResult for the caller.
''' </summary>
Public Class dlg加減算_14_訪問リハ

    Public Shared 対象年月Str As String

    Public Shared サービス提供体制強化加算 As String
    Public Shared サービス提供体制強化加算要件 As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg加減算_14_訪問リハ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbl対象年月.Text = 対象年月Str
        lblサービス提供体制強化加算要件.Text = サービス提供体制強化加算要件
        Me.radio提供サービス体制強化加算_なし.Checked = True
        ' Only a value of 2 checks あり. For any other value, なし, checked just before, stays
        ' selected.
        Me.radio提供サービス体制強化加算_あり.Checked = (fc.ToInt(サービス提供体制強化加算, False) = 2)
    End Sub
End Class
