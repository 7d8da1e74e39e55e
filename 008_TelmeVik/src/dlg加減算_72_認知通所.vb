''' <summary>
''' Shows a dialog for one target month: the caller fills the shared fields before showing it, Load
''' copies the requirement texts into labels and preselects radio buttons from the stored codes, and
''' OK or Cancel closes it with the matching DialogResult.
''' </summary>
Public Class dlg加減算_72_認知通所
    Public Shared 対象年月Str As String
    Public Shared サービス提供体制強化加算 As String
    Public Shared サービス提供体制強化加算要件 As String
    Public Shared 減算指定 As String
    Public Shared 減算指定要件 As String
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg加減算_72_認知通所_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        lbl対象年月.Text = 対象年月Str
        lbl減算指定要件.Text = 減算指定要件
        ' なし is set first so it stays selected when 減算指定 contains neither 超 nor 欠, since InStr
        ' then returns 0.
        radio減算指定_なし.Checked = True
        radio減算指定_定員超過.Checked = (0 < InStr(減算指定, "超"))
        radio減算指定_職員欠員.Checked = (0 < InStr(減算指定, "欠"))

        lblサービス提供体制強化加算要件.Text = サービス提供体制強化加算要件
        radio提供サービス体制強化加算_なし.Checked = True
        ' A code of 2 selects Ⅰ and 3 selects Ⅱ; any other value leaves なし selected.
        radio提供サービス体制強化加算_Ⅰ.Checked = (fc.ToInt(サービス提供体制強化加算, False) = 2)
        radio提供サービス体制強化加算_Ⅱ.Checked = (fc.ToInt(サービス提供体制強化加算, False) = 3)
    End Sub
End Class
