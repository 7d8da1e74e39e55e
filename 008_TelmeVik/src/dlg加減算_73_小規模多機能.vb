''' <summary>
''' Dialog that shows a target month and two requirement texts and preselects reduction and
''' service-provision-system addition radio buttons from shared-field codes. The caller sets the
''' shared fields before showing it, Load copies them into the controls, and OK or Cancel closes
''' with the matching DialogResult.
''' </summary>
Public Class dlg加減算_73_小規模多機能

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

    Private Sub dlg加減算_73_小規模多機能_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.lbl対象年月.Text = 対象年月Str
        lbl減算指定要件.Text = 減算指定要件
        ' なし is checked first as the fallback; each following line changes the selection only when
        ' its test is True, e.g. a value containing 超 selects 定員超過.
        radio減算指定_なし.Checked = True
        radio減算指定_定員超過.Checked = (0 < InStr(減算指定, "超"))
        radio減算指定_職員欠員.Checked = (0 < InStr(減算指定, "欠"))

        lblサービス提供体制強化加算要件.Text = サービス提供体制強化加算要件
        radio提供サービス体制強化加算_なし.Checked = True
        ' Numeric codes 2, 3 and 4 select Ⅰ, Ⅱ and Ⅲ; any other converted value leaves なし checked.
        radio提供サービス体制強化加算_Ⅰ.Checked = (2 = fc.ToInt(サービス提供体制強化加算, False))
        radio提供サービス体制強化加算_Ⅱ.Checked = (3 = fc.ToInt(サービス提供体制強化加算, False))
        radio提供サービス体制強化加算_Ⅲ.Checked = (4 = fc.ToInt(サービス提供体制強化加算, False))

    End Sub
End Class
