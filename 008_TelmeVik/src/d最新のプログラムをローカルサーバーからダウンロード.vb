''' <summary>Runs the download of the newer program from the local server while showing its progress, then closes.</summary>
Public Class d最新のプログラムをローカルサーバーからダウンロード
    Inherits d印刷中

    Private ReadOnly txtLog As New TextBox With {.Multiline = True, .Visible = False}

    Private Sub Me_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Me.Controls.Add(txtLog)
        mローカルのEXE自動アップデート.最新のEXEをサーバーからダウンロード(Me, Me.lblMsg, Me.pbar進行状況, txtLog)
        Me.Close()
    End Sub
End Class
