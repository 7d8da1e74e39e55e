' Part of the schedule screen form: wires LinkLabel1's click to a handler that returns at once, so
' clicking the link changes nothing.
Imports System.Data.SqlClient
Partial Public Class f予定管理_スケジュール_画面
    Inherits System.Windows.Forms.Form
    '----------------------------------------------------------------------
    ' モジュール名   : 予定管理_スケジュール_画面
    ' 機能説明       : 予定管理 -  "スケジュール画面"
    '----------------------------------------------------------------------

    Private Sub クライアントForm_LinkClick_単位数の説明(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Returning here means the click arguments, including which link was clicked, are never
        ' read.
        Exit Sub
    End Sub

End Class
