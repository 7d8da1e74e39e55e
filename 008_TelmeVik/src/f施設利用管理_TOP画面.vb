''' <summary>
''' Holds a Paint event handler whose empty body draws nothing.
''' </summary>
Public Class f施設利用管理_TOP画面

    Private Sub Panel42_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub
End Class
