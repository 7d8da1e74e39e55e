''' <summary>
''' Dialog that closes with an OK result when Button1 is clicked.
''' </summary>
Public Class fv5初回ログイン時の事業所情報セット


    Public Sub OK() Handles Button1.Click
        ' Set before Close so ShowDialog returns OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


End Class
