''' <summary>
''' Shows progress while database work runs. Load prepares the bar and starts Timer1, and its first
''' tick runs maintenance, ReloadCashData, the patch and the schedule preload in order, then closes
''' the form.
''' </summary>
Public Class dメンテナンス中
    Private Sub dメンテナンス中_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Me.Icon = fc.iアイコン関係.Getアイコン()
        Me.lblMsg.Text = "しばらくお待ちください"
        Me.Refresh()

        Me.pbar進行状況.Maximum = 100
        Me.pbar進行状況.Value = 0
        Me.pbar進行状況.Increment(10)
        Me.pbar進行状況.Refresh()

        Me.Text = "DB(" + PropRes.SQL_DbName + ")をメンテナンス中..."

        Me.Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Dim i As Integer

        ' Disabled first so this work runs only once.
        Me.Timer1.Enabled = False

        'DBメンテナンス
        Call DoMaintenance(Me.lblMsg, Me.pbar進行状況)

        'DBからキャッシュ読み込み
        Me.lblMsg.Text = "DBからデータを読み込んでいます..."
        With Me.pbar進行状況
            .Value = 0
            .Maximum = 100
            ' The bar is set to 50 before the reload, and Increment(40) afterwards brings it to
            ' 90.
            .Value = 50
            .Increment(0)
            .Refresh()
        End With
        ReloadCashData(True)
        With Me.pbar進行状況
            .Increment(40)
            .Refresh()

            ' Pumps messages between pauses so the bar repaints.
            For i = 0 To 2
                fc._DoEvents()
                fc._Sleep(500)
            Next
        End With

        Patch_平成26年度4月報酬改定_請求再計算(Me.lblMsg, Me.pbar進行状況)

        Run.Initキャッシュ_スケジュール情報空読み()

        Me.Close()
    End Sub
End Class
