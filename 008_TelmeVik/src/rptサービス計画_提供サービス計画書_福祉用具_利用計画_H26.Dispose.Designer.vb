<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptサービス計画_提供サービス計画書_福祉用具_利用計画_H26
    Inherits FcReports.レポート_base

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    Private データ_DataTable As DataTable
End Class
