''' <summary>
''' Shows a modal dialog for a target month with a reduction choice and a
''' service-provision-enhancement addition choice, each with a requirement label. The caller fills
''' the shared fields before showing it, Load reads them into labels and radio buttons, and OK or
''' Cancel only sets DialogResult and closes.
''' </summary>
Public Class dlg加減算_15_通所介護

    ''' <summary>
    ''' Load reads these values, so they must be assigned before the dialog is shown.
    ''' </summary>
    Public Shared 対象年月Str As String
    Public Shared サービス提供体制強化加算 As String
    Public Shared サービス提供体制強化加算要件 As String
    Public Shared 減算指定 As String
    Public Shared 減算指定要件 As String

    '----------------------------------------------------------------------------------------------------
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        '----------------------------------------------------------------------------------------------------
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    '----------------------------------------------------------------------------------------------------
    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        '----------------------------------------------------------------------------------------------------
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg加減算_15_通所介護_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lbl対象年月.Text = 対象年月Str
        lbl減算指定要件.Text = 減算指定要件
        ' なし is checked first so that it stays selected when no later match is found; when the
        ' buttons share a container, a string containing both 超 and 欠 ends on 職員欠員 because it is
        ' set last.
        radio減算指定_なし.Checked = True
        radio減算指定_定員超過.Checked = 0 < InStr(減算指定, "超")
        radio減算指定_職員欠員.Checked = 0 < InStr(減算指定, "欠")
        lblサービス提供体制強化加算要件.Text = サービス提供体制強化加算要件
        radio提供サービス体制強化加算_なし.Checked = True
        ' The value 2 selects Ⅰ, 3 selects Ⅱ and 4 selects Ⅲ, so a value of 3 checks Ⅱ and any
        ' other value leaves なし checked.
        radio提供サービス体制強化加算_Ⅰ.Checked = 2 = fc.ToInt(サービス提供体制強化加算, False)
        radio提供サービス体制強化加算_Ⅱ.Checked = 3 = fc.ToInt(サービス提供体制強化加算, False)
        radio提供サービス体制強化加算_Ⅲ.Checked = 4 = fc.ToInt(サービス提供体制強化加算, False)
    End Sub
End Class
