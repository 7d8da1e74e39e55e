''' <summary>
''' Builds an A4 portrait care-record report. The constructor fills the shared page layout's header
''' and footer and writes the search conditions into the labelled boxes at the top of the Detail
''' section. It then turns the record list into page-broken rows for the embedded sub-report.
''' cケア記録_印刷.make改ページデータ supplies four parallel columns of wrapped lines. The constructor merges
''' each entry's lines into one string array indexed by 列名 and hands it to the sub-report through
''' _AddRowデータ. Page breaks come from counting printed lines against PageLinesOfFirstPage and asking
''' whether an entry's photo still fits on the page.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptケア記録
    Inherits FcReports.レポート_base

    ''' <summary>
    ''' Fixes the slot order of every row array and of the sub-report's DataTable columns. PageBreak
    ''' and 強調表示 hold either "True" or an empty string.
    ''' </summary>
    Private Enum 列名
        記録日時 = 0
        分類
        内容
        報告者
        内容_img
        強調表示
        PageBreak
    End Enum


    ''' <summary>
    ''' The constructor uses this one value as maxLines for every page. The first page's extra
    ''' search-condition lines are added to the line count inside the loop instead of lowering this
    ''' limit.
    ''' </summary>
    Private Const PageLinesOfFirstPage As Integer = 60
    Private Const PageLInesOfAfterSecondPages As Integer = 60


#Region " Windows フォーム デザイナで生成されたコード "


    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)

    End Sub

    ''' <summary>
    ''' The single section that holds both the fixed search-condition boxes and the sub-report, so
    ''' everything prints from this one section.
    ''' </summary>
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptケア記録))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtTキーワード = New DataDynamics.ActiveReports.TextBox
        Me.sr_担当者会議 = New DataDynamics.ActiveReports.SubReport
        Me.txtT期間 = New DataDynamics.ActiveReports.TextBox
        Me.txtTサービス種類 = New DataDynamics.ActiveReports.TextBox
        Me.txtVサービス種類 = New DataDynamics.ActiveReports.TextBox
        Me.txtT分類 = New DataDynamics.ActiveReports.TextBox
        Me.txtT報告者 = New DataDynamics.ActiveReports.TextBox
        Me.txtV分類 = New DataDynamics.ActiveReports.TextBox
        Me.txtV報告者 = New DataDynamics.ActiveReports.TextBox
        Me.txtV期間 = New DataDynamics.ActiveReports.TextBox
        Me.txtVキーワード = New DataDynamics.ActiveReports.TextBox
        Me.Shape1 = New DataDynamics.ActiveReports.Shape
        Me.Shape2 = New DataDynamics.ActiveReports.Shape
        Me.Shape4 = New DataDynamics.ActiveReports.Shape
        Me.Shape5 = New DataDynamics.ActiveReports.Shape
        Me.Shape6 = New DataDynamics.ActiveReports.Shape
        Me.Shape7 = New DataDynamics.ActiveReports.Shape
        Me.Shape8 = New DataDynamics.ActiveReports.Shape
        Me.Shape9 = New DataDynamics.ActiveReports.Shape
        Me.Shape10 = New DataDynamics.ActiveReports.Shape
        Me.txtH記録日時 = New DataDynamics.ActiveReports.TextBox
        Me.txtH分類 = New DataDynamics.ActiveReports.TextBox
        Me.txtH内容 = New DataDynamics.ActiveReports.TextBox
        Me.txtH報告者 = New DataDynamics.ActiveReports.TextBox
        Me.Shape11 = New DataDynamics.ActiveReports.Shape
        Me.Shape12 = New DataDynamics.ActiveReports.Shape
        Me.Shape13 = New DataDynamics.ActiveReports.Shape
        Me.Shape14 = New DataDynamics.ActiveReports.Shape
        Me.Shape3 = New DataDynamics.ActiveReports.Shape
        CType(Me.txtTキーワード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtT期間, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTサービス種類, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVサービス種類, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtT分類, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtT報告者, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtV分類, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtV報告者, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtV期間, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVキーワード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtH記録日時, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtH分類, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtH内容, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtH報告者, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTキーワード, Me.sr_担当者会議, Me.txtT期間, Me.txtTサービス種類, Me.txtVサービス種類, Me.txtT分類, Me.txtT報告者, Me.txtV分類, Me.txtV報告者, Me.txtV期間, Me.txtVキーワード, Me.Shape1, Me.Shape2, Me.Shape4, Me.Shape5, Me.Shape6, Me.Shape7, Me.Shape8, Me.Shape9, Me.Shape10, Me.txtH記録日時, Me.txtH分類, Me.txtH内容, Me.txtH報告者, Me.Shape11, Me.Shape12, Me.Shape13, Me.Shape14, Me.Shape3})
        Me.Detail.Height = 1.814173!
        Me.Detail.Name = "Detail"
        '
        'txtTキーワード
        '
        Me.txtTキーワード.Height = 0.2362205!
        Me.txtTキーワード.Left = 0.005905512!
        Me.txtTキーワード.Name = "txtTキーワード"
        Me.txtTキーワード.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtTキーワード.Style = "background-color: Gainsboro; font-size: 9pt; vertical-align: middle; white-space:" & _
        " nowrap; ddo-char-set: 1"
        Me.txtTキーワード.Text = "キーワード"
        Me.txtTキーワード.Top = 0.9047245!
        Me.txtTキーワード.Width = 0.8661418!
        '
        'sr_担当者会議
        '
        Me.sr_担当者会議.CloseBorder = False
        Me.sr_担当者会議.Height = 0.2362205!
        Me.sr_担当者会議.Left = 0.001968505!
        Me.sr_担当者会議.Name = "sr_担当者会議"
        Me.sr_担当者会議.Report = Nothing
        Me.sr_担当者会議.ReportName = "sr_担当者会議"
        Me.sr_担当者会議.Top = 1.397638!
        Me.sr_担当者会議.Width = 7.082677!
        '
        'txtT期間
        '
        Me.txtT期間.Height = 0.2362205!
        Me.txtT期間.Left = 0.005905512!
        Me.txtT期間.Name = "txtT期間"
        Me.txtT期間.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtT期間.Style = "background-color: Gainsboro; font-size: 9pt; vertical-align: middle; white-space:" & _
        " nowrap; ddo-char-set: 1"
        Me.txtT期間.Text = "期　間"
        Me.txtT期間.Top = 0.1968504!
        Me.txtT期間.Width = 0.8661417!
        '
        'txtTサービス種類
        '
        Me.txtTサービス種類.Height = 0.2362205!
        Me.txtTサービス種類.Left = 0.005905512!
        Me.txtTサービス種類.Name = "txtTサービス種類"
        Me.txtTサービス種類.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtTサービス種類.Style = "background-color: Gainsboro; font-size: 9pt; vertical-align: middle; white-space:" & _
        " nowrap; ddo-char-set: 1"
        Me.txtTサービス種類.Text = "サービス種類"
        Me.txtTサービス種類.Top = 0.4330709!
        Me.txtTサービス種類.Width = 0.8661418!
        '
        'txtVサービス種類
        '
        Me.txtVサービス種類.Height = 0.2362205!
        Me.txtVサービス種類.Left = 0.8720473!
        Me.txtVサービス種類.Name = "txtVサービス種類"
        Me.txtVサービス種類.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtVサービス種類.Style = "font-size: 8pt; vertical-align: middle; white-space: nowrap; ddo-char-set: 1"
        Me.txtVサービス種類.Text = Nothing
        Me.txtVサービス種類.Top = 0.4330709!
        Me.txtVサービス種類.Width = 2.694095!
        '
        'txtT分類
        '
        Me.txtT分類.Height = 0.2362205!
        Me.txtT分類.Left = 0.005905512!
        Me.txtT分類.Name = "txtT分類"
        Me.txtT分類.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtT分類.Style = "background-color: Gainsboro; font-size: 9pt; vertical-align: middle; white-space:" & _
        " nowrap; ddo-char-set: 1"
        Me.txtT分類.Text = "分　類"
        Me.txtT分類.Top = 0.6692914!
        Me.txtT分類.Width = 0.8661417!
        '
        'txtT報告者
        '
        Me.txtT報告者.Height = 0.2362205!
        Me.txtT報告者.Left = 3.563386!
        Me.txtT報告者.Name = "txtT報告者"
        Me.txtT報告者.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtT報告者.Style = "background-color: Gainsboro; font-size: 9pt; vertical-align: middle; white-space:" & _
        " nowrap; ddo-char-set: 1"
        Me.txtT報告者.Text = "報告者"
        Me.txtT報告者.Top = 0.4330709!
        Me.txtT報告者.Width = 0.8661417!
        '
        'txtV分類
        '
        Me.txtV分類.Height = 0.2362205!
        Me.txtV分類.Left = 0.8720472!
        Me.txtV分類.Name = "txtV分類"
        Me.txtV分類.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtV分類.Style = "font-size: 8pt; vertical-align: middle; white-space: nowrap; ddo-char-set: 1"
        Me.txtV分類.Text = Nothing
        Me.txtV分類.Top = 0.6692914!
        Me.txtV分類.Width = 6.20237!
        '
        'txtV報告者
        '
        Me.txtV報告者.Height = 0.2362205!
        Me.txtV報告者.Left = 4.429528!
        Me.txtV報告者.Name = "txtV報告者"
        Me.txtV報告者.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtV報告者.Style = "font-size: 8pt; vertical-align: middle; white-space: nowrap; ddo-char-set: 1"
        Me.txtV報告者.Text = Nothing
        Me.txtV報告者.Top = 0.4330709!
        Me.txtV報告者.Width = 2.651181!
        '
        'txtV期間
        '
        Me.txtV期間.Height = 0.2362205!
        Me.txtV期間.Left = 0.8720473!
        Me.txtV期間.Name = "txtV期間"
        Me.txtV期間.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtV期間.Style = "vertical-align: middle; white-space: nowrap"
        Me.txtV期間.Text = Nothing
        Me.txtV期間.Top = 0.1968504!
        Me.txtV期間.Width = 6.21063!
        '
        'txtVキーワード
        '
        Me.txtVキーワード.Height = 0.2362205!
        Me.txtVキーワード.Left = 0.8720473!
        Me.txtVキーワード.Name = "txtVキーワード"
        Me.txtVキーワード.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtVキーワード.Style = "font-size: 9pt; vertical-align: middle; white-space: nowrap; ddo-char-set: 1"
        Me.txtVキーワード.Text = Nothing
        Me.txtVキーワード.Top = 0.9047245!
        Me.txtVキーワード.Width = 6.208662!
        '
        'Shape1
        '
        Me.Shape1.Height = 0.2362205!
        Me.Shape1.Left = 0.005905509!
        Me.Shape1.LineWeight = 0.0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = 9.999999!
        Me.Shape1.Top = 0.1968504!
        Me.Shape1.Width = 0.8661417!
        '
        'Shape2
        '
        Me.Shape2.Height = 0.2362205!
        Me.Shape2.Left = 0.005905512!
        Me.Shape2.LineWeight = 0.0!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = 9.999999!
        Me.Shape2.Top = 0.4330709!
        Me.Shape2.Width = 0.8661418!
        '
        'Shape4
        '
        Me.Shape4.Height = 0.2362205!
        Me.Shape4.Left = 0.8720473!
        Me.Shape4.LineWeight = 0.0!
        Me.Shape4.Name = "Shape4"
        Me.Shape4.RoundingRadius = 9.999999!
        Me.Shape4.Top = 0.1968504!
        Me.Shape4.Width = 6.208662!
        '
        'Shape5
        '
        Me.Shape5.Height = 0.2362205!
        Me.Shape5.Left = 0.8720473!
        Me.Shape5.LineWeight = 0.0!
        Me.Shape5.Name = "Shape5"
        Me.Shape5.RoundingRadius = 9.999999!
        Me.Shape5.Top = 0.4330709!
        Me.Shape5.Width = 2.694095!
        '
        'Shape6
        '
        Me.Shape6.Height = 0.2362205!
        Me.Shape6.Left = 0.005905512!
        Me.Shape6.LineWeight = 0.0!
        Me.Shape6.Name = "Shape6"
        Me.Shape6.RoundingRadius = 9.999999!
        Me.Shape6.Top = 0.6692914!
        Me.Shape6.Width = 0.8661417!
        '
        'Shape7
        '
        Me.Shape7.Height = 0.2362205!
        Me.Shape7.Left = 0.8720472!
        Me.Shape7.LineWeight = 0.0!
        Me.Shape7.Name = "Shape7"
        Me.Shape7.RoundingRadius = 9.999999!
        Me.Shape7.Top = 0.6692914!
        Me.Shape7.Width = 6.208662!
        '
        'Shape8
        '
        Me.Shape8.Height = 0.2362205!
        Me.Shape8.Left = 3.563386!
        Me.Shape8.LineWeight = 0.0!
        Me.Shape8.Name = "Shape8"
        Me.Shape8.RoundingRadius = 9.999999!
        Me.Shape8.Top = 0.4330709!
        Me.Shape8.Width = 0.8661416!
        '
        'Shape9
        '
        Me.Shape9.Height = 0.2362205!
        Me.Shape9.Left = 4.429528!
        Me.Shape9.LineWeight = 0.0!
        Me.Shape9.Name = "Shape9"
        Me.Shape9.RoundingRadius = 9.999999!
        Me.Shape9.Top = 0.4330709!
        Me.Shape9.Width = 2.651181!
        '
        'Shape10
        '
        Me.Shape10.Height = 0.2362205!
        Me.Shape10.Left = 0.8720473!
        Me.Shape10.LineWeight = 0.0!
        Me.Shape10.Name = "Shape10"
        Me.Shape10.RoundingRadius = 9.999999!
        Me.Shape10.Top = 0.9047245!
        Me.Shape10.Width = 6.208661!
        '
        'txtH記録日時
        '
        Me.txtH記録日時.Height = 0.2362205!
        Me.txtH記録日時.Left = 0.005905512!
        Me.txtH記録日時.Name = "txtH記録日時"
        Me.txtH記録日時.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtH記録日時.Style = "background-color: Gainsboro; font-size: 9pt; text-align: center; vertical-align: " & _
        "middle; white-space: nowrap; ddo-char-set: 1"
        Me.txtH記録日時.Text = "記録日時"
        Me.txtH記録日時.Top = 1.161417!
        Me.txtH記録日時.Visible = False
        Me.txtH記録日時.Width = 1.574803!
        '
        'txtH分類
        '
        Me.txtH分類.Height = 0.2362205!
        Me.txtH分類.Left = 1.580709!
        Me.txtH分類.Name = "txtH分類"
        Me.txtH分類.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtH分類.Style = "background-color: Gainsboro; text-align: center; vertical-align: middle; white-spa" & _
        "ce: nowrap"
        Me.txtH分類.Text = "分　類"
        Me.txtH分類.Top = 1.161417!
        Me.txtH分類.Visible = False
        Me.txtH分類.Width = 1.062992!
        '
        'txtH内容
        '
        Me.txtH内容.Height = 0.2362205!
        Me.txtH内容.Left = 2.643701!
        Me.txtH内容.Name = "txtH内容"
        Me.txtH内容.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtH内容.Style = "background-color: Gainsboro; text-align: center; vertical-align: middle; white-spa" & _
        "ce: nowrap"
        Me.txtH内容.Text = "内　容"
        Me.txtH内容.Top = 1.161417!
        Me.txtH内容.Visible = False
        Me.txtH内容.Width = 3.464567!
        '
        'txtH報告者
        '
        Me.txtH報告者.Height = 0.2362205!
        Me.txtH報告者.Left = 6.108268!
        Me.txtH報告者.Name = "txtH報告者"
        Me.txtH報告者.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtH報告者.Style = "background-color: Gainsboro; text-align: center; vertical-align: middle; white-spa" & _
        "ce: nowrap"
        Me.txtH報告者.Text = "報告者"
        Me.txtH報告者.Top = 1.161417!
        Me.txtH報告者.Visible = False
        Me.txtH報告者.Width = 0.972441!
        '
        'Shape11
        '
        Me.Shape11.Height = 0.2362205!
        Me.Shape11.Left = 0.005905512!
        Me.Shape11.LineWeight = 0.0!
        Me.Shape11.Name = "Shape11"
        Me.Shape11.RoundingRadius = 9.999999!
        Me.Shape11.Top = 1.161417!
        Me.Shape11.Visible = False
        Me.Shape11.Width = 1.574803!
        '
        'Shape12
        '
        Me.Shape12.Height = 0.2362205!
        Me.Shape12.Left = 1.580709!
        Me.Shape12.LineWeight = 0.0!
        Me.Shape12.Name = "Shape12"
        Me.Shape12.RoundingRadius = 9.999999!
        Me.Shape12.Top = 1.161417!
        Me.Shape12.Visible = False
        Me.Shape12.Width = 1.062992!
        '
        'Shape13
        '
        Me.Shape13.Height = 0.2362205!
        Me.Shape13.Left = 2.643701!
        Me.Shape13.LineWeight = 0.0!
        Me.Shape13.Name = "Shape13"
        Me.Shape13.RoundingRadius = 9.999999!
        Me.Shape13.Top = 1.161417!
        Me.Shape13.Visible = False
        Me.Shape13.Width = 3.464568!
        '
        'Shape14
        '
        Me.Shape14.Height = 0.2362205!
        Me.Shape14.Left = 6.118505!
        Me.Shape14.LineWeight = 0.0!
        Me.Shape14.Name = "Shape14"
        Me.Shape14.RoundingRadius = 9.999999!
        Me.Shape14.Top = 1.161416!
        Me.Shape14.Visible = False
        Me.Shape14.Width = 0.9704728!
        '
        'Shape3
        '
        Me.Shape3.Height = 0.2362205!
        Me.Shape3.Left = 0.005905513!
        Me.Shape3.LineWeight = 0.0!
        Me.Shape3.Name = "Shape3"
        Me.Shape3.RoundingRadius = 9.999999!
        Me.Shape3.Top = 0.9047245!
        Me.Shape3.Width = 0.8661418!
        '
        'rptケア記録
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.5905512!
        Me.PageSettings.Margins.Left = 0.1968504!
        Me.PageSettings.Margins.Right = 0.5905512!
        Me.PageSettings.Margins.Top = 0.1968504!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 7.086615!
        Me.Sections.Add(Me.Detail)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10" & _
                    "pt; color: Black; font-family: ""ＭＳ ゴシック""; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtTキーワード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtT期間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTサービス種類, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVサービス種類, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtT分類, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtT報告者, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtV分類, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtV報告者, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtV期間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVキーワード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtH記録日時, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtH分類, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtH内容, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtH報告者, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' Its Report is assigned in the constructor to the rpt_sケア記録表 built by コントロール1, and its Top is
    ''' moved there too.
    ''' </summary>
    Private WithEvents sr_担当者会議 As DataDynamics.ActiveReports.SubReport
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Private WithEvents txtT期間 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTサービス種類 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTキーワード As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtVサービス種類 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtT分類 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtT報告者 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtV分類 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtV報告者 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtV期間 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtVキーワード As DataDynamics.ActiveReports.TextBox
    Private WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape2 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape3 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape4 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape5 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape6 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape7 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape8 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape9 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape10 As DataDynamics.ActiveReports.Shape
    ''' <summary>
    ''' These column-header boxes and their frames are hidden. Their Top is still read to place the
    ''' sub-report.
    ''' </summary>
    Private WithEvents txtH記録日時 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtH分類 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtH内容 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtH報告者 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Shape11 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape12 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape13 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape14 As DataDynamics.ActiveReports.Shape


#End Region
    ''' <summary>
    ''' Passed to the sub-report by コントロール1, so the constructor assigns it before calling that
    ''' function.
    ''' </summary>
    Dim m記録日時タイトル As String


    ''' <summary>
    ''' Order matters: the designer setup runs first, then the page layout, then the
    ''' search-condition boxes, then the row data. The row data is pushed into the sub-report only
    ''' after that sub-report is attached.
    ''' </summary>
    Public Sub New(ByVal argタイトル As String,
                       ByVal arg利用者データ As cCashRiyosya,
                       ByVal arg要介護度 As String,
                       ByVal arg作成者 As String,
                       ByVal arg印刷日 As Date,
                       ByVal arg事業所名 As String,
                       ByVal argFooterタイトル As String,
                       ByVal argListIデータ_ケア記録 As List(Of Iデータ_ケア記録), ByVal arg検索条件 As cケア記録_データ_検索条件.検索条件, ByVal 帳票タイトル As String, ByVal 記録日時タイトル As String)

        MyBase.New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() の呼び出しの後で初期化を追加します。
        m記録日時タイトル = 記録日時タイトル

        '***************************************************************
        'レイアウト処理 Start
        '***************************************************************
        '================================================================
        'レイアウト設定
        '================================================================
        レイアウト = fcReport印刷.fcレポートレイアウト作成(argタイトル, fcReport印刷.fc_レイアウトパターン.ノーマル_作成者なし)
        レイアウト.Txtヘッダ中央.Font = New Font("ＭＳ Ｐゴシック", 16)
        レイアウト.Txtヘッダ中央.Text = 帳票タイトル
        レイアウト.Txtヘッダ左上.Text = "利用者名：" & Mid(arg利用者データ.Sei, 1, 6) & " " & Mid(arg利用者データ.Mei, 1, 6)
        レイアウト.Txtヘッダ左下.Text = "要介護度：" & IIf(arg要介護度 = "", "未定", arg要介護度)
        レイアウト.Txtヘッダ右上.Text = "作成者：" & Mid(arg作成者, 1, 11)
        レイアウト.Txtヘッダ右下.Text = "印刷日：" & fc.d日付関係.和暦YMD(arg印刷日, False) & fc.d日付関係.曜日_カッコつき1文字(arg印刷日)

        '================================================================
        'フッタ部分
        '================================================================
        If arg事業所名.Length < 20 Then
            レイアウト.Txtフッタ左.Text = arg事業所名
        Else
            ' A name of 20 characters or more is wrapped at 20 characters. The code reads st(1)
            ' and st(2) as the two printed lines, and the footer box is made 1.4 times taller to
            ' fit the second line.
            Dim st() As String = m印刷処理.MakeSentence(arg事業所名, 20, ControlChars.NewLine, False)
            ' This ensures st(1) and st(2) exist even when the split yields fewer lines. Anything
            ' past the second line is dropped.
            ReDim Preserve st(2)
            レイアウト.Txtフッタ左.Text = st(1) & ControlChars.NewLine & st(2)
            レイアウト.Txtフッタ左.Height = レイアウト.Txtフッタ左.Height * 1.4!
        End If
        レイアウト.Txtフッタ右.Text = String.Format("{0}：{1}", Mid(arg利用者データ.Sei, 1, 6) & " " & Mid(arg利用者データ.Mei, 1, 6), argFooterタイトル)

        '================================================================
        '検索条件
        '================================================================
        If arg検索条件.期間指定有 Then
            ' The period prints as start ～ end in Japanese-era dates. Without a period it prints
            ' "指定なし".
            txtV期間.Text = fc.d日付関係.和暦YMD(arg検索条件.開始日, False) & " ～ " & fc.d日付関係.和暦YMD(arg検索条件.終了日, False)
        Else
            txtV期間.Text = "指定なし"
        End If
        ' The service-type name and the reporter string go to the narrow helper, which reads
        ' .Length, so neither may be Nothing. The category string goes to the wide helper, which
        ' tolerates Nothing.
        PrintParts検索条件_文字数の多い時2行で表示(txtVサービス種類, arg検索条件.サービス種類名)
        Me.広め_PrintParts検索条件_文字数の多い時2行で表示(txtV分類, arg検索条件.印刷用_分類文字列作成)
        PrintParts検索条件_文字数の多い時2行で表示(txtV報告者, arg検索条件.Get報告者())
        ' The keyword is printed without wrapping or font change, in a nowrap box.
        txtVキーワード.Text = arg検索条件.キーワード

        '------------------------------------------------------------
        'bodyの生成
        '------------------------------------------------------------
        Dim rpt As rpt_sケア記録表 = コントロール1()
        sr_担当者会議.Report = rpt
        ' The sub-report takes the top of the hidden column-header row, directly under the search
        ' conditions.
        sr_担当者会議.Top = txtH記録日時.Top

        Dim maxLines As Integer = PageLinesOfFirstPage
        ' Counts the lines used on the current page, header lines included. countPage is only
        ' checked for zero, to tell the first page apart.
        Dim page印刷行数 As Integer = 0
        Dim countPage As Integer = 0

        ' One slot per 列名 value, indexed by the enum.
        Dim Row() As String = {"", "", "", "", "", "", ""}


        ' Indexed as ps(column)(line): columns 0 to 3 feed 記録日時, 分類, 内容 and 報告者. SentenceLength is
        ' used as the line count for all four columns.
        Dim ps As PrintPageBreak.PrintOneLineStringColumListGroup

        ps = cケア記録_印刷.make改ページデータ(argListIデータ_ケア記録, arg検索条件)
        For i As Integer = 0 To ps.SentenceLength - 1
            Dim 先頭行か As Boolean = ps(0)(i).IsFastLine
            Dim 末行か As Boolean = ps(0)(i).IsLastLine
            ' Break before this line when the page is full or the entry's photo would not fit on
            ' it. The row built so far goes out flagged with PageBreak, and a fresh array is
            ' started so the next entry's text is not appended to it.
            If page印刷行数 > maxLines - 1 OrElse cケア記録_印刷.Is当ページに経過記録の写真が描画できない(ps(2)(i), maxLines, page印刷行数) Then
                page印刷行数 = 0
                Row(列名.PageBreak) = "True"
                rpt._AddRowデータ(Row)
                ' The continuation row keeps 強調表示, so the part of an entry carried onto the next
                ' page is still highlighted. 内容_img is cleared, so the photo key stays with the
                ' first part only.
                Row = New String() {"", "", "", "", "", Row(列名.強調表示), ""}
            End If

            ' One entry spans several ps lines. Each line is appended to the same row with a
            ' newline, and the row is added only on the entry's last line.
            fc.s文字関係.Append区切文字(Row(列名.記録日時), ps(0)(i).Text, ControlChars.NewLine, " ")
            fc.s文字関係.Append区切文字(Row(列名.分類), ps(1)(i).Text, ControlChars.NewLine, " ")

            ' When the entry has a photo, the content's first line gets a full-width space prefix.
            ' Later lines get no prefix.
            Dim str写真有り As String = ""
            ' The photo key and highlight flag are read only from an entry's first line, so each
            ' entry sets them once.
            If 先頭行か Then
                Dim pc内容 As cケア記録_印刷.PrintSentenceCell内容 = ps(2)(i).ParentPrintSentenceCell
                If pc内容.Is写真あり Then
                    str写真有り = "　"
                    Row(列名.内容_img) = pc内容.Key写真
                End If
                If pc内容.Is強調表示 Then
                    Row(列名.強調表示) = "True"
                End If
            End If
            fc.s文字関係.Append区切文字(Row(列名.内容), str写真有り & ps(2)(i).Text, ControlChars.NewLine, " ")

            fc.s文字関係.Append区切文字(Row(列名.報告者), ps(3)(i).Text, ControlChars.NewLine, " ")
            If 末行か Then
                ' The last line of all never carries a look-ahead PageBreak, so no break follows
                ' the final row.
                If i <> ps.SentenceLength - 1 Then
                    ' Look ahead at the next entry's first line. If it will not fit, this entry's
                    ' row carries the PageBreak, so the break falls between entries and not inside
                    ' one.
                    If (page印刷行数 + 1 >= maxLines - 1) OrElse cケア記録_印刷.Is当ページに経過記録の写真が描画できない(ps(2)(i + 1), maxLines, page印刷行数 + 1) Then
                        Row(列名.PageBreak) = "True"
                        page印刷行数 = 0
                    End If
                End If
                rpt._AddRowデータ(Row)
                ' A fresh row clears 強調表示 and 内容_img, so these flags never carry into the next
                ' entry.
                Row = New String() {"", "", "", "", "", "", ""}
            End If

            ' Count the header lines of each new page: 2 for the column header, plus 6 more on the
            ' first page for the search-condition block. Lines are checked at counts 8, 9, … on
            ' the first page and 2, 3, … later, so with 60 lines about 52 record lines fit on page
            ' one and 58 on each later page.
            If page印刷行数 = 0 Then
                If countPage = 0 Then
                    page印刷行数 = page印刷行数 + 6
                End If
                page印刷行数 = page印刷行数 + 2
                countPage += 1
            End If
            page印刷行数 += 1
        Next

    End Sub

    ''' <summary>
    ''' Columns are added in 列名 order because each row is a string array indexed by that enum.
    ''' Reordering either one shifts every column.
    ''' </summary>
    Private Function コントロール1() As rpt_sケア記録表
        ' Columns added by name only are string-typed, which matches the string arrays passed to
        ' _AddRowデータ.
        Dim dt As New DataTable
        With dt.Columns
            .Add(列名.記録日時.ToString)
            .Add(列名.分類.ToString)
            .Add(列名.内容.ToString)
            .Add(列名.報告者.ToString)
            .Add(列名.内容_img.ToString)
            .Add(列名.強調表示.ToString)
            .Add(列名.PageBreak.ToString)
        End With

        ' The sub-report receives the column layout and the heading text for the date column.
        Dim rpt As New rpt_sケア記録表(dt, m記録日時タイトル)

        Return rpt
    End Function
    ''' <summary>
    ''' value must not be Nothing, since .Length is read. Over 12 characters switches to 7pt and
    ''' shows at most two 13-character lines.
    ''' </summary>
    Private Sub PrintParts検索条件_文字数の多い時2行で表示(ByRef textbox As DataDynamics.ActiveReports.TextBox, ByVal value As String)
        With textbox
            If value.Length > 12 Then
                .Font = New Global.System.Drawing.Font("ＭＳ ゴシック", 7.0!)
                ' The value is wrapped at 13 characters per line. ReDim Preserve guarantees that
                ' st(1) and st(2) exist, and any third line is dropped. Example: a 30-character
                ' value prints at 7pt as two 13-character lines, and the last 4 characters are not
                ' shown.
                Dim st() As String = m印刷処理.MakeSentence(value, 13, ControlChars.NewLine, False)
                ReDim Preserve st(2)
                .Text = st(1)
                ' An explicit CR LF pair joins the two lines, the same sequence as
                ' ControlChars.NewLine.
                .Text &= (Chr(13) & Chr(10) & st(2))

            Else
                .Text = value
            End If
        End With
    End Sub
    ''' <summary>
    ''' Used for the category box, which is about 6.2 inches wide, so it allows far longer text
    ''' before wrapping.
    ''' </summary>
    Private Sub 広め_PrintParts検索条件_文字数の多い時2行で表示(ByRef textbox As DataDynamics.ActiveReports.TextBox, ByVal value As String)
        With textbox
            ' Same two-line rule for the wide box, with a 55-character limit. Len treats Nothing
            ' as 0.
            If Len(value) > 55 Then
                .Font = New Global.System.Drawing.Font("ＭＳ ゴシック", 7.0!)
                ' Wraps at 55 characters per line and keeps two lines, the same way as the narrow
                ' helper.
                Dim st() As String = m印刷処理.MakeSentence(value, 55, ControlChars.NewLine, False)
                ReDim Preserve st(2)
                .Text = st(1)
                .Text &= (Chr(13) & Chr(10) & st(2))

            Else
                .Text = value
            End If
        End With
    End Sub

End Class
