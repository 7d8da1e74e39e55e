''' <summary>
''' Shows two choices and closes on either; only Button1 sets the public flag Is選択_従来の一覧印刷 to True,
''' for the caller to read afterwards.
''' </summary>
Public Class dlg一覧印刷選択
    Public Is選択_従来の一覧印刷 As Boolean
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Is選択_従来の一覧印刷 = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
