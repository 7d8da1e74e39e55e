''' <summary>
''' Progress window for long jobs: a message (lblMsg), a progress bar and a cancel button that sets
''' Isキャンセル for the job to poll.
''' </summary>
Public Class d印刷中
    Inherits Form

    Public Isキャンセル As Boolean
    Public WithEvents lblMsg As New Label With {.Location = New Point(16, 16), .Size = New Size(330, 36)}
    Public WithEvents pbar進行状況 As New ProgressBar With {.Location = New Point(16, 56), .Size = New Size(330, 20)}
    Public WithEvents btnCancel As New Button With {.Location = New Point(270, 86), .Size = New Size(76, 23), .Text = "キャンセル"}

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ControlBox = False : Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(362, 120)
        Me.Controls.AddRange(New Control() {lblMsg, pbar進行状況, btnCancel})
    End Sub

    Public Sub InitContors(ByVal title As String, ByVal msg As String)
        Me.Text = title
        lblMsg.Text = msg
        pbar進行状況.Value = pbar進行状況.Minimum
        Isキャンセル = False
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Isキャンセル = True
    End Sub
End Class
