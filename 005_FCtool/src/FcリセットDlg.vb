''' <summary>
''' Dialog titled with the caller's name, showing the system warning icon as a picture.
''' </summary>
Public Class FcリセットDlg

    Public Sub New(ByVal アプリ名 As String)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' The icon is drawn onto a 32x32 bitmap so the picture box can show it as an image.
        Dim b As New Bitmap(32, 32)
        Dim g As Graphics = Graphics.FromImage(b)
        g.DrawIcon(SystemIcons.Warning, 0, 0)
        g.Dispose()
        Me.Text = アプリ名
        Me.PicErrIcon.Image = b
    End Sub

End Class
