' Gives the inherited detail-row panel this screen's two container panels and a factory for 照会内容
' rows, and routes the four row buttons to the inherited 行追加, 行削除 and 上下移動 routines.
Imports Microsoft.VisualBasic
Imports System

Public Class My照会内容パネル
    Inherits My詳細行パネル_基本

    Private mData As cデータ_照会内容_詳細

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

    ''' <summary>
    ''' Each call builds a new My照会内容行, so no row object is shared between calls.
    ''' </summary>
    Public Overrides Function InvokeMakeGyoData() As My詳細行_基本

        Dim gyoData照会内容 As New My照会内容行

        Return gyoData照会内容

    End Function

    Private Sub btn行追加_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn行追加.Click
        行追加(sender, e)
    End Sub
    Private Sub btn行削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn行削除.Click
        行削除(sender, e)
    End Sub
    ''' <summary>
    ''' True selects the upward move, and the down button passes False to the same routine.
    ''' </summary>
    Private Sub btn上移動_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn上移動.Click
        上下移動(sender, e, True)
    End Sub
    Private Sub btn下移動_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn下移動.Click
        上下移動(sender, e, False)
    End Sub

End Class
