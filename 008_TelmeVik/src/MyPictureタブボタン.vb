''' <summary>Tab button of the main tab bar: a picture button with a coloured bottom line and an optional mail mark.</summary>
Public Class MyPictureタブボタン
    Inherits MyPictureボタン

    Public Property _Myタブボタン_ライン色 As Color = Color.Black
    ''' <summary>Alpha (0-255) of the bottom line.</summary>
    Public Property _Myタブボタン_ライン色_透明度 As Integer = 255
    ''' <summary>Set while unread mail waits; draws an envelope mark in the top right corner.</summary>
    Public Property _MyIsメールアイコン付き As Boolean

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Using p As New Pen(Color.FromArgb(_Myタブボタン_ライン色_透明度, _Myタブボタン_ライン色), 2)
            e.Graphics.DrawLine(p, 0, Height - 1, Width, Height - 1)
        End Using
        If _MyIsメールアイコン付き Then
            Dim r As New Rectangle(Width - 16, 2, 12, 8)
            e.Graphics.FillRectangle(Brushes.White, r)
            e.Graphics.DrawRectangle(Pens.Red, r)
            e.Graphics.DrawLines(Pens.Red, {New Point(r.Left, r.Top), New Point(r.Left + 6, r.Top + 5), New Point(r.Right, r.Top)})
        End If
    End Sub
End Class
