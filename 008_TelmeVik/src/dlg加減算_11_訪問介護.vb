''' <summary>
''' Dialog form that shows a target month and requirement text, and preselects its radio buttons
''' from shared code strings set before loading; OK and Cancel close it with the matching
''' DialogResult.
''' </summary>
Public Class dlg加減算_11_訪問介護
    ''' <summary>
    ''' These fields are Shared, so the caller must set them before the form loads.
    ''' </summary>
    Public Shared 対象年月Str As String
    Public Shared 特定事業所加算 As String
    Public Shared 中山間事業所加算 As String
    Public Shared 中山間事業所加算要件 As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg加減算_11_訪問介護_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbl対象年月.Text = 対象年月Str

        lbl加算要件.Text = 中山間事業所加算要件

        ' なし is checked first so it stays selected when the code does not match.
        Me.radio中山間事業所_なし.Checked = True
        Me.radio中山間事業所_加算.Checked = (fc.ToInt(中山間事業所加算, False) = 2)

        Me.radio加算_なし.Checked = True
        ' Code 2 selects Ⅰ, 3 selects Ⅱ and 4 selects Ⅲ; any other code leaves なし checked.
        Me.radio加算_Ⅰ.Checked = (fc.ToInt(特定事業所加算, False) = 2)
        Me.radio加算_Ⅱ.Checked = (fc.ToInt(特定事業所加算, False) = 3)
        Me.radio加算_Ⅲ.Checked = (fc.ToInt(特定事業所加算, False) = 4)
    End Sub

End Class
