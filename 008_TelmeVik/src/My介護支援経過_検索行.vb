''' <summary>
''' Shows Trtb as a read-only gray row whose own height follows Trtb's size.
''' </summary>
Public Class My介護支援経過_検索行

    Private Sub Trtb_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Trtb.SizeChanged
        ' The row ends exactly at Trtb's bottom edge, with no space below it.
        Me.Height = Me.Trtb.Top + Me.Trtb.Height
    End Sub

    Public Sub New()

        ' この呼び出しは  Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.Trtb._ReadOnly = True
        Me.Trtb.BackColor = Color.FromArgb(235, 235, 235)

    End Sub
End Class
