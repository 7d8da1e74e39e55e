''' <summary>
''' A search-result row control that shows Trtb as read-only and sizes itself to fit it.
''' </summary>
Public Class My日常業務_FAX連絡票_検索結果行

    ''' <summary>
    ''' Keeps the row's height ending exactly at Trtb's bottom edge whenever Trtb is resized.
    ''' </summary>
    Private Sub Trtb_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Trtb.SizeChanged
        ' 自分のサイズを再設定するために
        ' レイアウトイベントを発生させます。
        Me.Height = Trtb.Top + Trtb.Height
    End Sub

    Public Sub New()
        InitializeComponent()

        ' 初期値設定
        Trtb._ReadOnly = True
        Trtb.BackColor = Color.FromArgb(235, 235, 235)
    End Sub
End Class
