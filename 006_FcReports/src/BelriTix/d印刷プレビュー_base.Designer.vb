Namespace BelriTix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d印刷プレビュー_base
    Inherits System.Windows.Forms.Form

    'Form は、Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PdfExport = New DataDynamics.ActiveReports.Export.Pdf.PdfExport
        Me.Viewer = New DataDynamics.ActiveReports.Viewer.Viewer
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Viewer
        '
        Me.Viewer.BackColor = System.Drawing.SystemColors.Control
        Me.Viewer.Dock = System.Windows.Forms.DockStyle.Top
        Me.Viewer.Document = New DataDynamics.ActiveReports.Document.Document("ARNet Document")
        Me.Viewer.Location = New System.Drawing.Point(0, 0)
        Me.Viewer.Name = "Viewer"
        Me.Viewer.ReportViewer.CurrentPage = 0
        Me.Viewer.ReportViewer.DisplayUnits = DataDynamics.ActiveReports.Viewer.DisplayUnits.Metric
        Me.Viewer.ReportViewer.MultiplePageCols = 3
        Me.Viewer.ReportViewer.MultiplePageRows = 2
        Me.Viewer.ReportViewer.ViewType = DataDynamics.ActiveReports.Viewer.ViewType.Normal
        Me.Viewer.ReportViewer.RulerVisible = False
        Me.Viewer.Size = New System.Drawing.Size(784, 456)
        Me.Viewer.TabIndex = 5
        Me.Viewer.TableOfContents.Text = "見出し一覧"
        Me.Viewer.TableOfContents.Width = 200
        Me.Viewer.TabTitleLength = 35
        Me.Viewer.Toolbar.Font = New System.Drawing.Font("メイリオ", 9.0!)
        '
        'd印刷プレビュー_base
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 462)
        Me.Controls.Add(Me.Viewer)
        Me.Name = "d印刷プレビュー_base"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "印刷プレビュー"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PdfExport As DataDynamics.ActiveReports.Export.Pdf.PdfExport
    Friend WithEvents Viewer As DataDynamics.ActiveReports.Viewer.Viewer
    Friend WithEvents Timer As System.Windows.Forms.Timer

End Class
End Namespace
