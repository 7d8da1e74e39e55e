''' <summary>
''' Handles clicks on the pic背景_機能説明 control.
''' </summary>
Public Class fサービス計画_TOP画面

    ''' <summary>
    ''' Bound by Handles to pic背景_機能説明, despite the method name; clicks cause no action.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic背景_機能説明.Click

    End Sub
End Class
