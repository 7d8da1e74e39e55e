Imports DataDynamics.ActiveReports 
Imports DataDynamics.ActiveReports.Document 

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rpt_sケア記録表
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'ActiveReports デザイナで必要です。
    'DataDynamics.ActiveReports.Designer.Exe を使い変更可能です。
    'コード エディタを使わないでください。
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt_sケア記録表))
		Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
		Me.Detail = New DataDynamics.ActiveReports.Detail
		Me.picV内容 = New DataDynamics.ActiveReports.Picture
		Me.txtV記録日時 = New DataDynamics.ActiveReports.TextBox
		Me.txtV分類 = New DataDynamics.ActiveReports.TextBox
		Me.txtV内容 = New DataDynamics.ActiveReports.TextBox
		Me.txtV報告者 = New DataDynamics.ActiveReports.TextBox
		Me.Shape1 = New DataDynamics.ActiveReports.Shape
		Me.Shape2 = New DataDynamics.ActiveReports.Shape
		Me.Shape3 = New DataDynamics.ActiveReports.Shape
		Me.Shape4 = New DataDynamics.ActiveReports.Shape
		Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
		Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
		Me.txtH記録日時 = New DataDynamics.ActiveReports.TextBox
		Me.txtH分類 = New DataDynamics.ActiveReports.TextBox
		Me.txtH内容 = New DataDynamics.ActiveReports.TextBox
		Me.txtH報告者 = New DataDynamics.ActiveReports.TextBox
		Me.Shape11 = New DataDynamics.ActiveReports.Shape
		Me.Shape12 = New DataDynamics.ActiveReports.Shape
		Me.Shape13 = New DataDynamics.ActiveReports.Shape
		Me.Shape14 = New DataDynamics.ActiveReports.Shape
		Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
		CType(Me.picV内容, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtV記録日時, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtV分類, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtV内容, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtV報告者, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtH記録日時, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtH分類, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtH内容, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtH報告者, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
		' 
		' PageHeader
		' 
		Me.PageHeader.Height = 0!
		Me.PageHeader.Name = "PageHeader"
		' 
		' Detail
		' 
		Me.Detail.ColumnSpacing = 0!
		Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.picV内容, Me.txtV記録日時, Me.txtV分類, Me.txtV内容, Me.txtV報告者, Me.Shape1, Me.Shape2, Me.Shape3, Me.Shape4})
		Me.Detail.Height = 0.1574803!
		Me.Detail.Name = "Detail"
		' 
		' picV内容
		' 
		Me.picV内容.DataField = "内容_img"
		Me.picV内容.Height = 0.07874016!
		Me.picV内容.ImageData = Nothing
		Me.picV内容.Left = 2.738189!
		Me.picV内容.Name = "picV内容"
		Me.picV内容.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
		Me.picV内容.Top = 0.03937008!
		Me.picV内容.Width = 3.267717!
		' 
		' txtV記録日時
		' 
		Me.txtV記録日時.DataField = "記録日時"
		Me.txtV記録日時.Height = 0.1771654!
		Me.txtV記録日時.Left = 0.001968504!
		Me.txtV記録日時.LineSpacing = 3!
		Me.txtV記録日時.Name = "txtV記録日時"
		Me.txtV記録日時.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
		Me.txtV記録日時.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: left; vertical-align: top; white-sp" & "ace: nowrap"
		Me.txtV記録日時.Text = Nothing
		Me.txtV記録日時.Top = 0!
		Me.txtV記録日時.Width = 1.574803!
		' 
		' txtV分類
		' 
		Me.txtV分類.DataField = "分類"
		Me.txtV分類.Height = 0.1771654!
		Me.txtV分類.Left = 1.576771!
		Me.txtV分類.LineSpacing = 3!
		Me.txtV分類.Name = "txtV分類"
		Me.txtV分類.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
		Me.txtV分類.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: left; vertical-align: top; white-sp" & "ace: nowrap"
		Me.txtV分類.Text = Nothing
		Me.txtV分類.Top = 0!
		Me.txtV分類.Width = 1.062992!
		' 
		' txtV内容
		' 
		Me.txtV内容.DataField = "内容"
		Me.txtV内容.Height = 0.1771654!
		Me.txtV内容.Left = 2.639763!
		Me.txtV内容.LineSpacing = 3!
		Me.txtV内容.Name = "txtV内容"
		Me.txtV内容.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
		Me.txtV内容.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: left; vertical-align: top; white-sp" & "ace: nowrap"
		Me.txtV内容.Text = Nothing
		Me.txtV内容.Top = 0!
		Me.txtV内容.Width = 3.464567!
		' 
		' txtV報告者
		' 
		Me.txtV報告者.DataField = "報告者"
		Me.txtV報告者.Height = 0.1771654!
		Me.txtV報告者.Left = 6.104331!
		Me.txtV報告者.LineSpacing = 3!
		Me.txtV報告者.Name = "txtV報告者"
		Me.txtV報告者.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
		Me.txtV報告者.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: left; vertical-align: top; white-sp" & "ace: nowrap"
		Me.txtV報告者.Text = Nothing
		Me.txtV報告者.Top = 0!
		Me.txtV報告者.Width = 0.972441!
		' 
		' Shape1
		' 
		Me.Shape1.Height = 0.1771654!
		Me.Shape1.Left = 0.001968504!
		Me.Shape1.LineWeight = 0!
		Me.Shape1.Name = "Shape1"
		Me.Shape1.RoundingRadius = 9.999999!
		Me.Shape1.Top = 0!
		Me.Shape1.Width = 1.574803!
		' 
		' Shape2
		' 
		Me.Shape2.Height = 0.1771654!
		Me.Shape2.Left = 1.576772!
		Me.Shape2.LineWeight = 0!
		Me.Shape2.Name = "Shape2"
		Me.Shape2.RoundingRadius = 9.999999!
		Me.Shape2.Top = 0!
		Me.Shape2.Width = 1.062992!
		' 
		' Shape3
		' 
		Me.Shape3.Height = 0.1771654!
		Me.Shape3.Left = 2.639764!
		Me.Shape3.LineWeight = 0!
		Me.Shape3.Name = "Shape3"
		Me.Shape3.RoundingRadius = 9.999999!
		Me.Shape3.Top = 0!
		Me.Shape3.Width = 3.464567!
		' 
		' Shape4
		' 
		Me.Shape4.Height = 0.1771654!
		Me.Shape4.Left = 6.104331!
		Me.Shape4.LineWeight = 0!
		Me.Shape4.Name = "Shape4"
		Me.Shape4.RoundingRadius = 9.999999!
		Me.Shape4.Top = 0!
		Me.Shape4.Width = 0.972441!
		' 
		' PageFooter
		' 
		Me.PageFooter.Height = 0!
		Me.PageFooter.Name = "PageFooter"
		' 
		' GroupHeader1
		' 
		Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtH記録日時, Me.txtH分類, Me.txtH内容, Me.txtH報告者, Me.Shape11, Me.Shape12, Me.Shape13, Me.Shape14})
		Me.GroupHeader1.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
		Me.GroupHeader1.Height = 0.4330709!
		Me.GroupHeader1.Name = "GroupHeader1"
		Me.GroupHeader1.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPageIncludeNoDetail
		' 
		' txtH記録日時
		' 
		Me.txtH記録日時.Height = 0.2362205!
		Me.txtH記録日時.Left = 0.001968504!
		Me.txtH記録日時.Name = "txtH記録日時"
		Me.txtH記録日時.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
		Me.txtH記録日時.Style = "background-color: Gainsboro; text-align: center; vertical-align: middle; white-space: nowr" & "ap"
		Me.txtH記録日時.Text = "記録日時"
		Me.txtH記録日時.Top = 0.1968504!
		Me.txtH記録日時.Width = 1.574803!
		' 
		' txtH分類
		' 
		Me.txtH分類.Height = 0.2362205!
		Me.txtH分類.Left = 1.576772!
		Me.txtH分類.Name = "txtH分類"
		Me.txtH分類.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
		Me.txtH分類.Style = "background-color: Gainsboro; text-align: center; vertical-align: middle; white-space: nowr" & "ap"
		Me.txtH分類.Text = "分　類"
		Me.txtH分類.Top = 0.1968504!
		Me.txtH分類.Width = 1.062992!
		' 
		' txtH内容
		' 
		Me.txtH内容.Height = 0.2362205!
		Me.txtH内容.Left = 2.639763!
		Me.txtH内容.Name = "txtH内容"
		Me.txtH内容.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
		Me.txtH内容.Style = "background-color: Gainsboro; text-align: center; vertical-align: middle; white-space: nowr" & "ap"
		Me.txtH内容.Text = "内　容"
		Me.txtH内容.Top = 0.1968504!
		Me.txtH内容.Width = 3.464567!
		' 
		' txtH報告者
		' 
		Me.txtH報告者.Height = 0.2362205!
		Me.txtH報告者.Left = 6.104331!
		Me.txtH報告者.Name = "txtH報告者"
		Me.txtH報告者.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
		Me.txtH報告者.Style = "background-color: Gainsboro; text-align: center; vertical-align: middle; white-space: nowr" & "ap"
		Me.txtH報告者.Text = "報告者"
		Me.txtH報告者.Top = 0.1968504!
		Me.txtH報告者.Width = 0.972441!
		' 
		' Shape11
		' 
		Me.Shape11.Height = 0.2362205!
		Me.Shape11.Left = 0.001968504!
		Me.Shape11.LineWeight = 0!
		Me.Shape11.Name = "Shape11"
		Me.Shape11.RoundingRadius = 9.999999!
		Me.Shape11.Top = 0.1968504!
		Me.Shape11.Width = 1.574803!
		' 
		' Shape12
		' 
		Me.Shape12.Height = 0.2362205!
		Me.Shape12.Left = 1.576772!
		Me.Shape12.LineWeight = 0!
		Me.Shape12.Name = "Shape12"
		Me.Shape12.RoundingRadius = 9.999999!
		Me.Shape12.Top = 0.1968504!
		Me.Shape12.Width = 1.062992!
		' 
		' Shape13
		' 
		Me.Shape13.Height = 0.2362205!
		Me.Shape13.Left = 2.639763!
		Me.Shape13.LineWeight = 0!
		Me.Shape13.Name = "Shape13"
		Me.Shape13.RoundingRadius = 9.999999!
		Me.Shape13.Top = 0.1968504!
		Me.Shape13.Width = 3.464568!
		' 
		' Shape14
		' 
		Me.Shape14.Height = 0.2362205!
		Me.Shape14.Left = 6.104331!
		Me.Shape14.LineWeight = 0!
		Me.Shape14.Name = "Shape14"
		Me.Shape14.RoundingRadius = 9.999999!
		Me.Shape14.Top = 0.1968504!
		Me.Shape14.Width = 0.972441!
		' 
		' GroupFooter1
		' 
		Me.GroupFooter1.Height = 0.03937008!
		Me.GroupFooter1.Name = "GroupFooter1"
		' 
		' Me
		' 
		Me.MasterReport = False
		Me.PageSettings.PaperHeight = 11!
		Me.PageSettings.PaperWidth = 8.5!
		Me.PrintWidth = 7.080709!
		Me.Sections.Add(Me.PageHeader)
		Me.Sections.Add(Me.GroupHeader1)
		Me.Sections.Add(Me.Detail)
		Me.Sections.Add(Me.GroupFooter1)
		Me.Sections.Add(Me.PageFooter)
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; c" & "olor: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
		CType(Me.picV内容, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtV記録日時, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtV分類, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtV内容, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtV報告者, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtH記録日時, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtH分類, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtH内容, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtH報告者, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

	End Sub
#Region " デザイナー"
	Private WithEvents picV内容 As DataDynamics.ActiveReports.Picture
	Private WithEvents txtV記録日時 As DataDynamics.ActiveReports.TextBox
	Private WithEvents txtV分類 As DataDynamics.ActiveReports.TextBox
	Private WithEvents txtV内容 As DataDynamics.ActiveReports.TextBox
	Private WithEvents txtV報告者 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Shape1 As DataDynamics.ActiveReports.Shape
	Private WithEvents Shape2 As DataDynamics.ActiveReports.Shape
	Private WithEvents Shape3 As DataDynamics.ActiveReports.Shape
	Private WithEvents Shape4 As DataDynamics.ActiveReports.Shape
	Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
	Private WithEvents txtH記録日時 As DataDynamics.ActiveReports.TextBox
	Private WithEvents txtH分類 As DataDynamics.ActiveReports.TextBox
	Private WithEvents txtH内容 As DataDynamics.ActiveReports.TextBox
	Private WithEvents txtH報告者 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Shape11 As DataDynamics.ActiveReports.Shape
	Private WithEvents Shape12 As DataDynamics.ActiveReports.Shape
	Private WithEvents Shape13 As DataDynamics.ActiveReports.Shape
	Private WithEvents Shape14 As DataDynamics.ActiveReports.Shape
	Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
#End Region
End Class
