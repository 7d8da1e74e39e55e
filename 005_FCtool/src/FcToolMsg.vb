''' <summary>
''' Sets the window caption to the given name and shows the system warning icon in the PicErrIcon
''' picture.
''' </summary>
Public Class FcToolMsg

    Public Sub New(ByVal アプリ名 As String)

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' The icon is drawn onto a 32x32 bitmap so it can be assigned as an Image.
        Dim bmp As Bitmap = New Bitmap(32, 32)
        Dim g As Graphics = Graphics.FromImage(bmp)

        ' 警告アイコンを ０, ０　の位置に描画する
        g.DrawIcon(System.Drawing.SystemIcons.Warning, 0, 0)

        ' Only the Graphics is released; the bitmap stays in use as PicErrIcon's image.
        g.Dispose()

        Me.Text = アプリ名

        PicErrIcon.Image = bmp

    End Sub

End Class
