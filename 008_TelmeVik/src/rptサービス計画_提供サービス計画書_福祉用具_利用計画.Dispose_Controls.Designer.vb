<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptサービス計画_提供サービス計画書_福祉用具_利用計画
    Inherits FcReports.レポート_base

    'ActiveReport デザイナーで必要です。
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    ''' <summary>
    ''' Controls are declared WithEvents so that handlers using a Handles clause stay attached even
    ''' if a new instance is assigned to the field.
    ''' </summary>
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Private WithEvents TextBox54 As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Row 10 is the last row, and there is no control for an eleventh item. Showing more items
    ''' would need new controls for every column.
    ''' </summary>
    Private WithEvents Txt選定理由10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt単位10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt品名10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox59 As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' The planned delivery date is shown as three separate labels for the era year, the month and
    ''' the day, so each part has to be set on its own.
    ''' </summary>
    Private WithEvents Lbl納入予定日_日 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl納入予定日_月 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl納入予定日_和暦年 As DataDynamics.ActiveReports.Label
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter

    Private データ_DataTable As DataTable

    ''' <summary>
    ''' Managed resources owned by this report would be released inside the disposing branch.
    ''' MyBase.Dispose runs whether disposing is True or False, so the base report always frees its
    ''' own resources.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
