' Gives derived reports a bare landscape A4 master. InitializeComponent, run from the constructor,
' sets the page settings, builds one Detail section with a fixed height of 5.906 and registers
' only that section.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports DataDynamics.ActiveReports.Toc

Namespace FcReports
''' <summary>
''' Same paper, margins and print width as the headed layout, but only a Detail section, with no
''' page header or footer.
''' </summary>
Public Class AbstractRptFc標準フォーマット_横_HF無し
    Inherits ActiveReport

    ''' <summary>
    ''' Until InitializeComponent runs, the Detail field is Nothing and no section is registered.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ' ActiveReports デザイナーで必要です。
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'メモ: 以下のプロシージャは、ActiveReports デザイナーで必要です。
    'それらは、ActiveReports デザイナーを使用して変更できます。
    'コード エディターを使用して変更しないでください。
    'VB.NET 7+ では、コード エディターを使用しやす状態でデザイナーによって
    'コードが常に生成されます。
    'クラスや名前空間が一致しない場合、
    '他のデザイナーでレイアウトが再生成されなくなる可能性があります。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(AbstractRptFc標準フォーマット_横_HF無し))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanGrow = False
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Height = 5.905512!
        Me.Detail.Name = "Detail"
        '
        'AbstractRptFc標準フォーマット_横_HF無し
        '
        Me.MasterReport = True
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.5905512!
        Me.PageSettings.Margins.Left = 0.1968504!
        Me.PageSettings.Margins.Right = 0.5905512!
        Me.PageSettings.Margins.Top = 0.1968504!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 10.74803!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.Detail)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt" & _
                    "; color: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private WithEvents txt認定済 As DataDynamics.ActiveReports.TextBox
End Class
End Namespace
