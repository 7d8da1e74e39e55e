''' <summary>Runs the upload of this program to the local server while showing its progress, then closes.</summary>
Public Class dローカルサーバーにプログラムアップロード中
    Inherits d印刷中

    Private Sub Me_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        mローカルのEXE自動アップデート.最新のEXEをサーバーにアップロード(Me, Me.lblMsg, Me.pbar進行状況)
        Me.Close()
    End Sub
End Class
