''' <summary>
''' Dialog that shows the target month and the mountain-area office addition requirement from shared
''' fields, which callers must set before showing it, preselects the addition radio, and returns OK
''' or Cancel.
''' </summary>
Public Class dlg加減算_17_福祉用具
    Public Shared 対象年月Str As String
    Public Shared 中山間事業所加算 As String
    Public Shared 中山間事業所加算要件 As String
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg加減算_17_福祉用具_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.lbl対象年月.Text = 対象年月Str

        Me.lbl中山間事業所加算要件.Text = 中山間事業所加算要件

        ' The "none" radio is checked first as the default, and the addition radio is checked only
        ' when the stored value converts to 2.
        Me.radio中山間事業所_なし.Checked = True
        Me.radio中山間事業所_加算.Checked = (2 = fc.ToInt(中山間事業所加算, False))

    End Sub
End Class
