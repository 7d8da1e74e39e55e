Imports System.Data.SqlClient
Imports FcReports

Partial Public Class rptサービス計画_提供サービス計画書_福祉用具_基本情報
    Inherits FcReports.レポート_base

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
        End If
        ' Always pass disposing to the base so the inherited report still runs its own cleanup.
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

End Class
