''' <summary>
''' Dialog for print options: on load it fills its checkboxes from values kept in PropIni, and on OK
''' it copies checkbox states back into PropIni.
''' </summary>
Public Class d利用者台帳印刷

    Private Sub d利用者台帳印刷_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        '前回の設定を復元する
        chk保険者_被保険者情報を印刷しない.Checked = PropIni.PrintOption利用者台帳_被保険者情報を印刷しない
        chk備考を画面の1行に合わせて印刷する.Checked = PropIni.PrintOption利用者台帳_備考を画面の1行に合わせて印刷する
        chk自社サービス提供なし.Checked = PropIni.PrintOption利用者台帳_自社サービス提供なし

    End Sub

    ''' <summary>
    ''' The two states copied here go into their matching PropIni settings, so the next load of this
    ''' dialog restores them.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        PropIni.PrintOption利用者台帳_被保険者情報を印刷しない = chk保険者_被保険者情報を印刷しない.Checked
        PropIni.PrintOption利用者台帳_備考を画面の1行に合わせて印刷する = chk備考を画面の1行に合わせて印刷する.Checked
    End Sub

End Class
