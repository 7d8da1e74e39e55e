''' <summary>Button of the side column: a picture button with a coloured left line in the colour of its tab.</summary>
Public Class MyPictureサイドボタン
    Inherits MyPictureボタン

    Public Property _Myサイドボタン_ライン色 As Color = Color.Black
    ''' <summary>Alpha (0-255) of the left line.</summary>
    Public Property _Myサイドボタン_ライン色_透明度 As Integer = 255

    ''' <summary>The column is one image wide (24 px): at 8 pt two characters fit on a line of the caption, right of the line at the left edge.</summary>
    Public Sub New()
        _Myキャプション_フォントサイズ = 8
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Using p As New Pen(Color.FromArgb(_Myサイドボタン_ライン色_透明度, _Myサイドボタン_ライン色), 3)
            e.Graphics.DrawLine(p, 0, 0, 0, Height)
        End Using
    End Sub
End Class
