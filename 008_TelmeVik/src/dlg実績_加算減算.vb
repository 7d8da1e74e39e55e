''' <summary>
''' Shows the 運営基準減算 and 初回加算 codes set by the caller as preselected radio buttons when it loads,
''' and closes with OK or Cancel as its result.
''' </summary>
Public Class dlg実績_加算減算
    Public 運営基準減算 As String
    Public 初回加算 As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg実績_運営基準減算_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' なし is checked only when each code is empty or starts with "1"; for example, 運営基準減算 ""
        ' with 初回加算 "2" leaves it unchecked.
        radio加算減算_なし.Checked = If("1" <> Mid(運営基準減算, 1, 1) AndAlso "" <> 運営基準減算 OrElse _
                                    "1" <> Mid(初回加算, 1, 1) AndAlso "" <> 初回加算, False, True)
        ' A first character of "2" selects Ⅰ and "3" selects Ⅱ; any other value leaves both
        ' unchecked.
        radio加算_Ⅰ.Checked = ("2" = Mid(初回加算, 1, 1))
        radio加算_Ⅱ.Checked = ("3" = Mid(初回加算, 1, 1))
        radio運営基準減算_Ⅰ.Checked = ("2" = Mid(運営基準減算, 1, 1))
        radio運営基準減算_Ⅱ.Checked = ("3" = Mid(運営基準減算, 1, 1))
    End Sub
End Class
