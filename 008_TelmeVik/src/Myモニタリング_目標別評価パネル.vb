''' <summary>
''' A panel of evaluation-by-target rows. It hands its Panel and Panel1 to the base class as the
''' add-row area and its base, and InvokeMakeGyoData gives the base class a new empty
''' Myモニタリング_目標別評価行 on each call. Its four buttons pass their click to the base routines for adding,
''' deleting and moving rows.
''' </summary>
Public Class Myモニタリング_目標別評価パネル
    Inherits My詳細行パネル_基本

    Public Overrides ReadOnly Property 画面_Pnl追加行() As System.Windows.Forms.Panel
        Get
            Return Me.Panel

        End Get
    End Property

    Public Overrides ReadOnly Property 画面_Pnl追加行ベース() As System.Windows.Forms.Panel
        Get
            Return Me.Panel1
        End Get
    End Property

    Public Overrides Function InvokeMakeGyoData() As My詳細行_基本
        Dim aData As New Myモニタリング_目標別評価行

        Return aData

    End Function

    Private mData As cデータ_モニタリング_目標別評価行

    Private Sub btn行追加_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn行追加.Click
        行追加(sender, e)
    End Sub

    Private Sub btn行削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn行削除.Click
        行削除(sender, e)
    End Sub

    ''' <summary>
    ''' The third argument sets the direction: True for the up button, False for the down button.
    ''' </summary>
    Private Sub btn上移動_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn上移動.Click
        上下移動(sender, e, True)
    End Sub

    Private Sub btn下移動_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn下移動.Click
        上下移動(sender, e, False)
    End Sub

End Class
