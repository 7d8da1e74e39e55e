''' <summary>
''' Declares a class whose only member is a panel paint handler that draws nothing.
''' </summary>
Public Class fアセスメント_TOP画面

    Private Sub Panel42_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub
End Class
