''' <summary>
''' Lays out monitoring service-evaluation rows on top of My詳細行パネル_基本, handing back its two panel
''' controls as the places for added rows, supplying the row factory and sending its four buttons to
''' 行追加, 行削除 and 上下移動.
''' </summary>
Public Class Myモニタリング_サービス評価パネル
    Inherits My詳細行パネル_基本

#Region "変数・プロパティ"
    Private mData As cデータ_モニタリング_サービス評価行
#End Region '変数・プロパティここまで

#Region "固有関数"


#End Region '固有関数ここまで

#Region "-表示位置の基本-"
    Public Overrides ReadOnly Property 画面_Pnl追加行() As System.Windows.Forms.Panel
        Get
            Return Panel
        End Get
    End Property

    ''' <summary>
    ''' Panel1 serves as the base for added rows, while Panel itself is the added-row area.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_Pnl追加行ベース() As System.Windows.Forms.Panel
        Get
            Return Panel1
        End Get
    End Property
#End Region '表示位置の基本ここまで


#Region "-行移動(再掲)-"

    ''' <summary>
    ''' Each call builds a new row, so rows never share one instance.
    ''' </summary>
    Public Overrides Function InvokeMakeGyoData() As My詳細行_基本
        Dim work_obj As New Myモニタリング_サービス評価行
        Return work_obj
    End Function

#End Region '行移動(再掲)ここまで

#Region "-行移動(単票）-"

    Private Sub btn行追加_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn行追加.Click
        行追加(sender, e)
    End Sub

    Private Sub btn行削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn行削除.Click
        行削除(sender, e)
    End Sub

    ''' <summary>
    ''' The Boolean sets the direction: True moves up here, and the down button passes False.
    ''' </summary>
    Private Sub btn上移動_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn上移動.Click
        上下移動(sender, e, True)
    End Sub

    Private Sub btn下移動_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn下移動.Click
        上下移動(sender, e, False)
    End Sub

#End Region '行移動(単票）ここまで

End Class
