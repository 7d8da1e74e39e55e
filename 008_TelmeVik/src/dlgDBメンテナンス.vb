''' <summary>
''' Developer DB maintenance: shows the server and database of the login and runs the forced
''' column upgrade (mMaintenance.DoMaintenance) on request.
''' </summary>
Public Class dlgDBメンテナンス
    Inherits d印刷中

    Public Shared Is初回起動済み As Boolean
    Public ログイン_コンピュータ名 As String = ""
    Public ログイン_データベース名 As String = ""
    Private WithEvents btn実行 As New Button With {.Location = New Point(16, 86), .Size = New Size(150, 23), .Text = "DBメンテナンス実行"}

    Public Sub New()
        Me.ControlBox = True
        Me.Controls.Add(btn実行)
        btnCancel.Text = "閉じる"
    End Sub

    Private Sub Me_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        InitContors("DBメンテナンス", ログイン_コンピュータ名 & " / " & ログイン_データベース名)
    End Sub

    Private Sub btn実行_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn実行.Click
        btn実行.Enabled = False
        mMaintenance.DoMaintenance(Me.lblMsg, Me.pbar進行状況)
        btn実行.Enabled = True
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
