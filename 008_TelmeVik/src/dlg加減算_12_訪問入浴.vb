' Shows one month's two add-on settings, read from shared fields that the caller must fill before
' showing the dialog, since Load reads them once into labels and radio pairs. OK and Cancel only
' set the DialogResult and close.
Option Strict Off
Option Explicit On

Public Class dlg加減算_12_訪問入浴

    Public Shared 対象年月Str As String

    Public Shared サービス提供体制強化加算 As String
    Public Shared サービス提供体制強化加算要件 As String

    Public Shared 中山間事業所加算 As String
    Public Shared 中山間事業所加算要件 As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg加減算_12_訪問入浴_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.lbl対象年月.Text = 対象年月Str

        Me.lbl中山間事業所加算要件.Text = 中山間事業所加算要件
        ' なし is checked first as the default; 加算 is then checked only when the stored code gives
        ' 2, so a result of 0 or 1 leaves なし checked.
        Me.radio中山間事業所_なし.Checked = True
        Me.radio中山間事業所_加算.Checked = (fc.ToInt(中山間事業所加算, False) = 2)

        Me.lblサービス提供体制強化加算要件.Text = サービス提供体制強化加算要件
        ' Same default-then-override order as the pair above, again keyed on the value 2.
        Me.radio提供サービス体制強化加算_なし.Checked = True
        Me.radio提供サービス体制強化加算_あり.Checked = (fc.ToInt(サービス提供体制強化加算, False) = 2)

    End Sub

End Class
