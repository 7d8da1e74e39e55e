''' <summary>
''' Tracks billing-calculation progress: the caller sets Total利用者数 before the form loads, because
''' Load copies it into the progress bar maximum.
''' </summary>
Public Class d請求計算_進行状況
    Public Total利用者数 As Integer = 0
    Public n番目の利用者 As Integer = 0
    Public Is強制終了 As Boolean = False

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' This only raises the flag for the calculation to read; the form stays open.
        Me.Is強制終了 = True
    End Sub

    Private Sub d請求計算_進行状況_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Me
            fc.aシステム関係.センタリング_ウィンドウ(Me)
            .lblMsg.Text = "計算を開始します。"
            With .pbar進行状況
                .Minimum = 0
                .Value = 0
                .Maximum = Me.Total利用者数
            End With
        End With
    End Sub
End Class
