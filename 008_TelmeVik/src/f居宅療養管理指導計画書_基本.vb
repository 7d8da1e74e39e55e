' Attaches a handler that does nothing to hist都道府県_本人's Load event.
Imports System.Data.SqlClient
Public Class f居宅療養管理指導計画書_基本

    Private Sub hist都道府県_本人_Load(sender As System.Object, e As System.EventArgs) Handles hist都道府県_本人.Load

    End Sub
End Class
