Namespace FcReports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rpt_sテーブル
    Inherits DataDynamics.ActiveReports.ActiveReport

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_sテーブル))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.GroupHeader = New DataDynamics.ActiveReports.GroupHeader()
        Me.GroupFooter = New DataDynamics.ActiveReports.GroupFooter()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Height = 0.0!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'GroupHeader
        '
        Me.GroupHeader.CanShrink = True
        Me.GroupHeader.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.GroupHeader.Height = 0.00393700786!
        Me.GroupHeader.KeepTogether = True
        Me.GroupHeader.Name = "GroupHeader"
        '
        'GroupFooter
        '
        Me.GroupFooter.CanShrink = True
        Me.GroupFooter.Height = 0.00393700786!
        Me.GroupFooter.KeepTogether = True
        Me.GroupFooter.Name = "GroupFooter"
        '
        'rpt_sテーブル
        '
        resources.ApplyResources(Me, "$this")
        Me.MasterReport = True
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 6.197917!
        Me.Sections.Add(Me.GroupHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt" & _
                    "; color: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents GroupHeader As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents GroupFooter As DataDynamics.ActiveReports.GroupFooter


End Class
End Namespace
