<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rpt居宅サービス照会内容
    Inherits FcReports.AbstractRptFc標準フォーマット_横_HF無し

    'ActiveReport はコンポーネント コンストラクタをオーバーライドするコードを定義することができません。
    '追加のコードは呼び出し InitializeComponent に存在するものとします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt居宅サービス照会内容))
    Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
    Me.txt照会依頼先H = New DataDynamics.ActiveReports.TextBox
    Me.txt照会依頼年月日H = New DataDynamics.ActiveReports.TextBox
    Me.txt照会依頼内容H = New DataDynamics.ActiveReports.TextBox
    Me.txt回答者氏名H = New DataDynamics.ActiveReports.TextBox
    Me.txt回答年月日H = New DataDynamics.ActiveReports.TextBox
    Me.txt回答内容H = New DataDynamics.ActiveReports.TextBox
    Me.Line1 = New DataDynamics.ActiveReports.Line
    Me.Label1 = New DataDynamics.ActiveReports.Label
    Me.txt利用者 = New DataDynamics.ActiveReports.TextBox
    Me.txtH_タイトル = New DataDynamics.ActiveReports.TextBox
    Me.txtH_作成年月日 = New DataDynamics.ActiveReports.TextBox
    Me.Label10 = New DataDynamics.ActiveReports.Label
    Me.Line2 = New DataDynamics.ActiveReports.Line
    Me.Label2 = New DataDynamics.ActiveReports.Label
    Me.lbl作成者 = New DataDynamics.ActiveReports.Label
    Me.Line3 = New DataDynamics.ActiveReports.Line
    Me.Label3 = New DataDynamics.ActiveReports.Label
    Me.Line6 = New DataDynamics.ActiveReports.Line
    Me.Label8 = New DataDynamics.ActiveReports.Label
    Me.lbl開催回数 = New DataDynamics.ActiveReports.Label
    Me.txt理由Ｔ = New DataDynamics.ActiveReports.TextBox
    Me.txt理由 = New DataDynamics.ActiveReports.TextBox
    Me.lbl開催日 = New DataDynamics.ActiveReports.Label
    Me.S_H照会依頼先 = New DataDynamics.ActiveReports.Shape
    Me.S_H照会依頼年月日 = New DataDynamics.ActiveReports.Shape
    Me.S_H照会依頼内容 = New DataDynamics.ActiveReports.Shape
    Me.S_H照会依頼回答者氏名 = New DataDynamics.ActiveReports.Shape
    Me.S_H回答年月日 = New DataDynamics.ActiveReports.Shape
    Me.S_H回答内容 = New DataDynamics.ActiveReports.Shape
    Me.s_理由T = New DataDynamics.ActiveReports.Shape
    Me.s_理由 = New DataDynamics.ActiveReports.Shape
    Me.Detail = New DataDynamics.ActiveReports.Detail
    Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
    Me.Txt現在ページ = New DataDynamics.ActiveReports.TextBox
    Me.Txtスラッシュ = New DataDynamics.ActiveReports.TextBox
    Me.Txt最大ページ = New DataDynamics.ActiveReports.TextBox
    Me.Txtフッタ左 = New DataDynamics.ActiveReports.TextBox
    Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
    Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
    Me.txt交付_交付日Ｔ4 = New DataDynamics.ActiveReports.TextBox
    Me.txt交付_交付日Ｔ1 = New DataDynamics.ActiveReports.TextBox
    Me.txt交付_交付日Ｔ2 = New DataDynamics.ActiveReports.TextBox
    Me.txt交付_交付日Ｔ3 = New DataDynamics.ActiveReports.TextBox
    Me.sr_同意欄 = New DataDynamics.ActiveReports.SubReport
    Me.s_交付_交付日Ｔ1 = New DataDynamics.ActiveReports.Shape
    Me.s_交付_交付日Ｔ2 = New DataDynamics.ActiveReports.Shape
    Me.s_交付_交付日Ｔ3 = New DataDynamics.ActiveReports.Shape
    Me.s_交付_交付日Ｔ4 = New DataDynamics.ActiveReports.Shape
    CType(Me.txt照会依頼先H, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txt照会依頼年月日H, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txt照会依頼内容H, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txt回答者氏名H, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txt回答年月日H, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txt回答内容H, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txt利用者, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtH_タイトル, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtH_作成年月日, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lbl作成者, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lbl開催回数, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txt理由Ｔ, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txt理由, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lbl開催日, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Txt現在ページ, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Txtスラッシュ, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Txt最大ページ, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Txtフッタ左, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txt交付_交付日Ｔ4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txt交付_交付日Ｔ1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txt交付_交付日Ｔ2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txt交付_交付日Ｔ3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
    '
    'PageHeader
    '
    Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txt照会依頼先H, Me.txt照会依頼年月日H, Me.txt照会依頼内容H, Me.txt回答者氏名H, Me.txt回答年月日H, Me.txt回答内容H, Me.Line1, Me.Label1, Me.txt利用者, Me.txtH_タイトル, Me.txtH_作成年月日, Me.Label10, Me.Line2, Me.Label2, Me.lbl作成者, Me.Line3, Me.Label3, Me.Line6, Me.Label8, Me.lbl開催回数, Me.txt理由Ｔ, Me.txt理由, Me.lbl開催日, Me.S_H照会依頼先, Me.S_H照会依頼年月日, Me.S_H照会依頼内容, Me.S_H照会依頼回答者氏名, Me.S_H回答年月日, Me.S_H回答内容, Me.s_理由T, Me.s_理由})
    Me.PageHeader.Height = 1.771655!
    Me.PageHeader.Name = "PageHeader"
    '
    'txt照会依頼先H
    '
    Me.txt照会依頼先H.CanGrow = False
    Me.txt照会依頼先H.Height = 0.1968504!
    Me.txt照会依頼先H.Left = 0.1590551!
    Me.txt照会依頼先H.Name = "txt照会依頼先H"
    Me.txt照会依頼先H.Style = "font-size: 10pt; text-align: center; vertical-align: top; ddo-char-set: 1"
    Me.txt照会依頼先H.Text = "照会（依頼）先"
    Me.txt照会依頼先H.Top = 1.574803!
    Me.txt照会依頼先H.Width = 1.525197!
    '
    'txt照会依頼年月日H
    '
    Me.txt照会依頼年月日H.CanGrow = False
    Me.txt照会依頼年月日H.Height = 0.1968504!
    Me.txt照会依頼年月日H.Left = 1.684252!
    Me.txt照会依頼年月日H.Name = "txt照会依頼年月日H"
    Me.txt照会依頼年月日H.Style = "font-size: 10pt; text-align: center; vertical-align: top; ddo-char-set: 1"
    Me.txt照会依頼年月日H.Text = "照会（依頼）年月日"
    Me.txt照会依頼年月日H.Top = 1.574803!
    Me.txt照会依頼年月日H.Width = 1.377953!
    '
    'txt照会依頼内容H
    '
    Me.txt照会依頼内容H.CanGrow = False
    Me.txt照会依頼内容H.Height = 0.1968504!
    Me.txt照会依頼内容H.Left = 3.062205!
    Me.txt照会依頼内容H.Name = "txt照会依頼内容H"
    Me.txt照会依頼内容H.Style = "font-size: 10pt; text-align: center; vertical-align: top; ddo-char-set: 1"
    Me.txt照会依頼内容H.Text = "照会（依頼）内容"
    Me.txt照会依頼内容H.Top = 1.574803!
    Me.txt照会依頼内容H.Width = 2.480315!
    '
    'txt回答者氏名H
    '
    Me.txt回答者氏名H.CanGrow = False
    Me.txt回答者氏名H.Height = 0.1968504!
    Me.txt回答者氏名H.Left = 5.54252!
    Me.txt回答者氏名H.Name = "txt回答者氏名H"
    Me.txt回答者氏名H.Style = "font-size: 10pt; text-align: center; vertical-align: top; ddo-char-set: 1"
    Me.txt回答者氏名H.Text = "回答者氏名"
    Me.txt回答者氏名H.Top = 1.574803!
    Me.txt回答者氏名H.Width = 1.181102!
    '
    'txt回答年月日H
    '
    Me.txt回答年月日H.CanGrow = False
    Me.txt回答年月日H.Height = 0.1968504!
    Me.txt回答年月日H.Left = 6.723622!
    Me.txt回答年月日H.Name = "txt回答年月日H"
    Me.txt回答年月日H.Style = "font-size: 10pt; text-align: center; vertical-align: top; ddo-char-set: 1"
    Me.txt回答年月日H.Text = "回答年月日"
    Me.txt回答年月日H.Top = 1.574803!
    Me.txt回答年月日H.Width = 1.181102!
    '
    'txt回答内容H
    '
    Me.txt回答内容H.CanGrow = False
    Me.txt回答内容H.Height = 0.1968504!
    Me.txt回答内容H.Left = 7.904726!
    Me.txt回答内容H.Name = "txt回答内容H"
    Me.txt回答内容H.Style = "font-size: 10pt; text-align: center; vertical-align: top; ddo-char-set: 1"
    Me.txt回答内容H.Text = "回答内容"
    Me.txt回答内容H.Top = 1.574804!
    Me.txt回答内容H.Width = 2.834646!
    '
    'Line1
    '
    Me.Line1.Height = 0!
    Me.Line1.Left = 0.1590552!
    Me.Line1.LineWeight = 2!
    Me.Line1.Name = "Line1"
    Me.Line1.Top = 0.6913385!
    Me.Line1.Width = 2.796064!
    Me.Line1.X1 = 0.1590552!
    Me.Line1.X2 = 2.955119!
    Me.Line1.Y1 = 0.6913385!
    Me.Line1.Y2 = 0.6913385!
    '
    'Label1
    '
    Me.Label1.Height = 0.1732284!
    Me.Label1.HyperLink = Nothing
    Me.Label1.Left = 0.1590551!
    Me.Label1.Name = "Label1"
    Me.Label1.Style = "vertical-align: bottom"
    Me.Label1.Text = "利用者名"
    Me.Label1.Top = 0.5181103!
    Me.Label1.Width = 0.7086614!
    '
    'txt利用者
    '
    Me.txt利用者.Height = 0.3425197!
    Me.txt利用者.Left = 0.8677166!
    Me.txt利用者.Name = "txt利用者"
    Me.txt利用者.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 1, 1)
    Me.txt利用者.Style = "font-size: 9.75pt; vertical-align: bottom; ddo-char-set: 128"
    Me.txt利用者.Text = Nothing
    Me.txt利用者.Top = 0.3488189!
    Me.txt利用者.Width = 2.382677!
    '
    'txtH_タイトル
    '
    Me.txtH_タイトル.Height = 0.3937007!
    Me.txtH_タイトル.Left = 2.362992!
    Me.txtH_タイトル.Name = "txtH_タイトル"
    Me.txtH_タイトル.Style = "font-family: ＭＳ ゴシック; font-size: 15.75pt; text-align: center; vertical-align: midd" & _
        "le; ddo-char-set: 128"
    Me.txtH_タイトル.Text = Nothing
    Me.txtH_タイトル.Top = 0.09291339!
    Me.txtH_タイトル.Width = 6.01811!
    '
    'txtH_作成年月日
    '
    Me.txtH_作成年月日.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
    Me.txtH_作成年月日.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
    Me.txtH_作成年月日.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
    Me.txtH_作成年月日.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
    Me.txtH_作成年月日.Height = 0.1968504!
    Me.txtH_作成年月日.Left = 8.574023!
    Me.txtH_作成年月日.Name = "txtH_作成年月日"
    Me.txtH_作成年月日.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: midd" & _
        "le"
    Me.txtH_作成年月日.Text = Nothing
    Me.txtH_作成年月日.Top = 0.01023621!
    Me.txtH_作成年月日.Width = 2.165354!
    '
    'Label10
    '
    Me.Label10.Height = 0.1574803!
    Me.Label10.HyperLink = Nothing
    Me.Label10.Left = 2.692126!
    Me.Label10.Name = "Label10"
    Me.Label10.Style = "font-size: 9.75pt; vertical-align: bottom; ddo-char-set: 128"
    Me.Label10.Text = "様"
    Me.Label10.Top = 0.5338583!
    Me.Label10.Width = 0.1952756!
    '
    'Line2
    '
    Me.Line2.Height = 0!
    Me.Line2.Left = 3.250393!
    Me.Line2.LineWeight = 2!
    Me.Line2.Name = "Line2"
    Me.Line2.Top = 0.6913385!
    Me.Line2.Width = 4.606303!
    Me.Line2.X1 = 3.250393!
    Me.Line2.X2 = 7.856696!
    Me.Line2.Y1 = 0.6913385!
    Me.Line2.Y2 = 0.6913385!
    '
    'Label2
    '
    Me.Label2.Height = 0.1732284!
    Me.Label2.HyperLink = Nothing
    Me.Label2.Left = 3.250394!
    Me.Label2.Name = "Label2"
    Me.Label2.Style = "vertical-align: bottom"
    Me.Label2.Text = "居宅サービス計画作成者（担当者）氏名"
    Me.Label2.Top = 0.5181103!
    Me.Label2.Width = 2.637795!
    '
    'lbl作成者
    '
    Me.lbl作成者.Height = 0.1732284!
    Me.lbl作成者.HyperLink = Nothing
    Me.lbl作成者.Left = 5.888189!
    Me.lbl作成者.Name = "lbl作成者"
    Me.lbl作成者.Style = "font-size: 9.75pt; vertical-align: bottom; ddo-char-set: 128"
    Me.lbl作成者.Text = ""
    Me.lbl作成者.Top = 0.5181103!
    Me.lbl作成者.Width = 1.968504!
    '
    'Line3
    '
    Me.Line3.Height = 1.192093E-07!
    Me.Line3.Left = 0.1590552!
    Me.Line3.LineWeight = 2!
    Me.Line3.Name = "Line3"
    Me.Line3.Top = 0.9700787!
    Me.Line3.Width = 2.796063!
    Me.Line3.X1 = 0.1590552!
    Me.Line3.X2 = 2.955118!
    Me.Line3.Y1 = 0.9700787!
    Me.Line3.Y2 = 0.9700788!
    '
    'Label3
    '
    Me.Label3.Height = 0.1732284!
    Me.Label3.HyperLink = Nothing
    Me.Label3.Left = 0.1590551!
    Me.Label3.Name = "Label3"
    Me.Label3.Style = "vertical-align: bottom"
    Me.Label3.Text = "開催日"
    Me.Label3.Top = 0.7968504!
    Me.Label3.Width = 0.7086614!
    '
    'Line6
    '
    Me.Line6.Height = 7.152557E-07!
    Me.Line6.Left = 3.250394!
    Me.Line6.LineWeight = 2!
    Me.Line6.Name = "Line6"
    Me.Line6.Top = 0.9700783!
    Me.Line6.Width = 1.373222!
    Me.Line6.X1 = 3.250394!
    Me.Line6.X2 = 4.623616!
    Me.Line6.Y1 = 0.970079!
    Me.Line6.Y2 = 0.9700783!
    '
    'Label8
    '
    Me.Label8.Height = 0.1732284!
    Me.Label8.HyperLink = Nothing
    Me.Label8.Left = 3.250394!
    Me.Label8.Name = "Label8"
    Me.Label8.Style = "vertical-align: bottom"
    Me.Label8.Text = "開催回数"
    Me.Label8.Top = 0.7968504!
    Me.Label8.Width = 0.6334646!
    '
    'lbl開催回数
    '
    Me.lbl開催回数.Height = 0.1732284!
    Me.lbl開催回数.HyperLink = Nothing
    Me.lbl開催回数.Left = 3.883858!
    Me.lbl開催回数.Name = "lbl開催回数"
    Me.lbl開催回数.Style = "font-size: 9.75pt; text-align: right; vertical-align: bottom; ddo-char-set: 128"
    Me.lbl開催回数.Text = ""
    Me.lbl開催回数.Top = 0.7968504!
    Me.lbl開催回数.Width = 0.7397638!
    '
    'txt理由Ｔ
    '
    Me.txt理由Ｔ.CanGrow = False
    Me.txt理由Ｔ.Height = 0.472441!
    Me.txt理由Ｔ.Left = 0.1590551!
    Me.txt理由Ｔ.LineSpacing = 1.0!
    Me.txt理由Ｔ.Name = "txt理由Ｔ"
    Me.txt理由Ｔ.Style = "vertical-align: middle"
    Me.txt理由Ｔ.Text = "" & Global.Microsoft.VisualBasic.ChrW(12288) & "サービス担当者会議を開催しない理由" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(12288) & "ないし会議に出席できない理由"
    Me.txt理由Ｔ.Top = 1.102362!
    Me.txt理由Ｔ.Visible = False
    Me.txt理由Ｔ.Width = 2.90315!
    '
    'txt理由
    '
    Me.txt理由.CanGrow = False
    Me.txt理由.Height = 0.472441!
    Me.txt理由.Left = 3.062205!
    Me.txt理由.LineSpacing = 1.0!
    Me.txt理由.Name = "txt理由"
    Me.txt理由.Style = "vertical-align: top"
    Me.txt理由.Text = Nothing
    Me.txt理由.Top = 1.102362!
    Me.txt理由.Visible = False
    Me.txt理由.Width = 7.677166!
    '
    'lbl開催日
    '
    Me.lbl開催日.Height = 0.1732284!
    Me.lbl開催日.HyperLink = Nothing
    Me.lbl開催日.Left = 0.8677166!
    Me.lbl開催日.Name = "lbl開催日"
    Me.lbl開催日.Style = "vertical-align: bottom"
    Me.lbl開催日.Text = ""
    Me.lbl開催日.Top = 0.7968504!
    Me.lbl開催日.Width = 2.087402!
    '
    'S_H照会依頼先
    '
    Me.S_H照会依頼先.Height = 0.1968504!
    Me.S_H照会依頼先.Left = 0.1590552!
    Me.S_H照会依頼先.LineWeight = 0!
    Me.S_H照会依頼先.Name = "S_H照会依頼先"
    Me.S_H照会依頼先.RoundingRadius = 9.999999!
    Me.S_H照会依頼先.Top = 1.574803!
    Me.S_H照会依頼先.Width = 1.525197!
    '
    'S_H照会依頼年月日
    '
    Me.S_H照会依頼年月日.Height = 0.1968504!
    Me.S_H照会依頼年月日.Left = 1.684252!
    Me.S_H照会依頼年月日.LineWeight = 0!
    Me.S_H照会依頼年月日.Name = "S_H照会依頼年月日"
    Me.S_H照会依頼年月日.RoundingRadius = 9.999999!
    Me.S_H照会依頼年月日.Top = 1.574803!
    Me.S_H照会依頼年月日.Width = 1.377953!
    '
    'S_H照会依頼内容
    '
    Me.S_H照会依頼内容.Height = 0.1968504!
    Me.S_H照会依頼内容.Left = 3.062205!
    Me.S_H照会依頼内容.LineWeight = 0!
    Me.S_H照会依頼内容.Name = "S_H照会依頼内容"
    Me.S_H照会依頼内容.RoundingRadius = 9.999999!
    Me.S_H照会依頼内容.Top = 1.574803!
    Me.S_H照会依頼内容.Width = 2.480315!
    '
    'S_H照会依頼回答者氏名
    '
    Me.S_H照会依頼回答者氏名.Height = 0.1968504!
    Me.S_H照会依頼回答者氏名.Left = 5.54252!
    Me.S_H照会依頼回答者氏名.LineWeight = 0!
    Me.S_H照会依頼回答者氏名.Name = "S_H照会依頼回答者氏名"
    Me.S_H照会依頼回答者氏名.RoundingRadius = 9.999999!
    Me.S_H照会依頼回答者氏名.Top = 1.574803!
    Me.S_H照会依頼回答者氏名.Width = 1.181103!
    '
    'S_H回答年月日
    '
    Me.S_H回答年月日.Height = 0.1968504!
    Me.S_H回答年月日.Left = 6.723622!
    Me.S_H回答年月日.LineWeight = 0!
    Me.S_H回答年月日.Name = "S_H回答年月日"
    Me.S_H回答年月日.RoundingRadius = 9.999999!
    Me.S_H回答年月日.Top = 1.574803!
    Me.S_H回答年月日.Width = 1.181103!
    '
    'S_H回答内容
    '
    Me.S_H回答内容.Height = 0.1968504!
    Me.S_H回答内容.Left = 7.904725!
    Me.S_H回答内容.LineWeight = 0!
    Me.S_H回答内容.Name = "S_H回答内容"
    Me.S_H回答内容.RoundingRadius = 9.999999!
    Me.S_H回答内容.Top = 1.574803!
    Me.S_H回答内容.Width = 2.833465!
    '
    's_理由T
    '
    Me.s_理由T.Height = 0.472441!
    Me.s_理由T.Left = 0.1590552!
    Me.s_理由T.LineWeight = 0!
    Me.s_理由T.Name = "s_理由T"
    Me.s_理由T.RoundingRadius = 9.999999!
    Me.s_理由T.Top = 1.102362!
    Me.s_理由T.Width = 2.90315!
    '
    's_理由
    '
    Me.s_理由.Height = 0.472441!
    Me.s_理由.Left = 3.062205!
    Me.s_理由.LineWeight = 0!
    Me.s_理由.Name = "s_理由"
    Me.s_理由.RoundingRadius = 9.999999!
    Me.s_理由.Top = 1.102362!
    Me.s_理由.Width = 7.675985!
    '
    'Detail
    '
    Me.Detail.ColumnSpacing = 0.0!
    Me.Detail.Height = 0.0!
    Me.Detail.Name = "Detail"
    '
    'PageFooter
    '
    Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Txt現在ページ, Me.Txtスラッシュ, Me.Txt最大ページ, Me.Txtフッタ左})
    Me.PageFooter.Height = 0.2165354!
    Me.PageFooter.Name = "PageFooter"
    '
    'Txt現在ページ
    '
    Me.Txt現在ページ.CanGrow = False
    Me.Txt現在ページ.Height = 0.2165354!
    Me.Txt現在ページ.Left = 10.15788!
    Me.Txt現在ページ.Name = "Txt現在ページ"
    Me.Txt現在ページ.Style = "text-align: right; vertical-align: bottom"
    Me.Txt現在ページ.SummaryFunc = DataDynamics.ActiveReports.SummaryFunc.Count
    Me.Txt現在ページ.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
    Me.Txt現在ページ.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
    Me.Txt現在ページ.Text = Nothing
    Me.Txt現在ページ.Top = 2.980232E-07!
    Me.Txt現在ページ.Width = 0.2086614!
    '
    'Txtスラッシュ
    '
    Me.Txtスラッシュ.Height = 0.2165354!
    Me.Txtスラッシュ.Left = 10.36654!
    Me.Txtスラッシュ.Name = "Txtスラッシュ"
    Me.Txtスラッシュ.Style = "text-align: center; vertical-align: bottom"
    Me.Txtスラッシュ.Text = "/"
    Me.Txtスラッシュ.Top = 2.980232E-07!
    Me.Txtスラッシュ.Width = 0.2086614!
    '
    'Txt最大ページ
    '
    Me.Txt最大ページ.Height = 0.2165354!
    Me.Txt最大ページ.Left = 10.57008!
    Me.Txt最大ページ.Name = "Txt最大ページ"
    Me.Txt最大ページ.Style = "vertical-align: bottom"
    Me.Txt最大ページ.SummaryFunc = DataDynamics.ActiveReports.SummaryFunc.Count
    Me.Txt最大ページ.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
    Me.Txt最大ページ.Text = Nothing
    Me.Txt最大ページ.Top = 2.980232E-07!
    Me.Txt最大ページ.Width = 0.2086614!
    '
    'Txtフッタ左
    '
    Me.Txtフッタ左.CanGrow = False
    Me.Txtフッタ左.Height = 0.2165354!
    Me.Txtフッタ左.Left = 0.0!
    Me.Txtフッタ左.Name = "Txtフッタ左"
    Me.Txtフッタ左.Style = "vertical-align: bottom"
    Me.Txtフッタ左.Text = "Txtフッタ左"
    Me.Txtフッタ左.Top = 0.0!
    Me.Txtフッタ左.Visible = False
    Me.Txtフッタ左.Width = 7.086611!
    '
    'GroupHeader1
    '
    Me.GroupHeader1.Height = 0.0!
    Me.GroupHeader1.Name = "GroupHeader1"
    '
    'GroupFooter1
    '
    Me.GroupFooter1.CanGrow = False
    Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txt交付_交付日Ｔ4, Me.txt交付_交付日Ｔ1, Me.txt交付_交付日Ｔ2, Me.txt交付_交付日Ｔ3, Me.sr_同意欄, Me.s_交付_交付日Ｔ1, Me.s_交付_交付日Ｔ2, Me.s_交付_交付日Ｔ3, Me.s_交付_交付日Ｔ4})
    Me.GroupFooter1.Height = 0.6527562!
    Me.GroupFooter1.KeepTogether = True
    Me.GroupFooter1.Name = "GroupFooter1"
    Me.GroupFooter1.NewPage = DataDynamics.ActiveReports.NewPage.After
    Me.GroupFooter1.PrintAtBottom = True
    '
    'txt交付_交付日Ｔ4
    '
    Me.txt交付_交付日Ｔ4.CanGrow = False
    Me.txt交付_交付日Ｔ4.Height = 0.2362205!
    Me.txt交付_交付日Ｔ4.Left = 8.63189!
    Me.txt交付_交付日Ｔ4.Name = "txt交付_交付日Ｔ4"
    Me.txt交付_交付日Ｔ4.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 1, 1)
    Me.txt交付_交付日Ｔ4.Style = "text-align: right; vertical-align: middle"
    Me.txt交付_交付日Ｔ4.Text = Global.Microsoft.VisualBasic.ChrW(21360)
    Me.txt交付_交付日Ｔ4.Top = 0.0!
    Me.txt交付_交付日Ｔ4.Visible = False
    Me.txt交付_交付日Ｔ4.Width = 2.106299!
    '
    'txt交付_交付日Ｔ1
    '
    Me.txt交付_交付日Ｔ1.CanGrow = False
    Me.txt交付_交付日Ｔ1.Height = 0.2362205!
    Me.txt交付_交付日Ｔ1.Left = 4.576772!
    Me.txt交付_交付日Ｔ1.Name = "txt交付_交付日Ｔ1"
    Me.txt交付_交付日Ｔ1.Style = "font-size: 9pt; text-align: center; vertical-align: middle; ddo-char-set: 128"
    Me.txt交付_交付日Ｔ1.Text = "交付日"
    Me.txt交付_交付日Ｔ1.Top = 0.0!
    Me.txt交付_交付日Ｔ1.Visible = False
    Me.txt交付_交付日Ｔ1.Width = 1.023622!
    '
    'txt交付_交付日Ｔ2
    '
    Me.txt交付_交付日Ｔ2.CanGrow = False
    Me.txt交付_交付日Ｔ2.Height = 0.2362205!
    Me.txt交付_交付日Ｔ2.Left = 5.600395!
    Me.txt交付_交付日Ｔ2.Name = "txt交付_交付日Ｔ2"
    Me.txt交付_交付日Ｔ2.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 1, 1)
    Me.txt交付_交付日Ｔ2.Style = "text-align: right; vertical-align: middle"
    Me.txt交付_交付日Ｔ2.Text = "平成" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "年" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "月" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "日"
    Me.txt交付_交付日Ｔ2.Top = 0.0!
    Me.txt交付_交付日Ｔ2.Visible = False
    Me.txt交付_交付日Ｔ2.Width = 1.771653!
    '
    'txt交付_交付日Ｔ3
    '
    Me.txt交付_交付日Ｔ3.CanGrow = False
    Me.txt交付_交付日Ｔ3.Height = 0.2362205!
    Me.txt交付_交付日Ｔ3.Left = 7.37205!
    Me.txt交付_交付日Ｔ3.Name = "txt交付_交付日Ｔ3"
    Me.txt交付_交付日Ｔ3.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 1, 1)
    Me.txt交付_交付日Ｔ3.Style = "text-align: center; vertical-align: middle"
    Me.txt交付_交付日Ｔ3.Text = "交付者署名・捺印"
    Me.txt交付_交付日Ｔ3.Top = 0.0!
    Me.txt交付_交付日Ｔ3.Visible = False
    Me.txt交付_交付日Ｔ3.Width = 1.259842!
    '
    'sr_同意欄
    '
    Me.sr_同意欄.CanGrow = False
    Me.sr_同意欄.CanShrink = False
    Me.sr_同意欄.CloseBorder = False
    Me.sr_同意欄.Height = 0.3937007!
    Me.sr_同意欄.Left = 0.7913386!
    Me.sr_同意欄.Name = "sr_同意欄"
    Me.sr_同意欄.Report = Nothing
    Me.sr_同意欄.ReportName = "sr_同意欄"
    Me.sr_同意欄.Top = 0.2590555!
    Me.sr_同意欄.Visible = False
    Me.sr_同意欄.Width = 9.980312!
    '
    's_交付_交付日Ｔ1
    '
    Me.s_交付_交付日Ｔ1.Height = 0.2362205!
    Me.s_交付_交付日Ｔ1.Left = 4.576772!
    Me.s_交付_交付日Ｔ1.LineWeight = 0!
    Me.s_交付_交付日Ｔ1.Name = "s_交付_交付日Ｔ1"
    Me.s_交付_交付日Ｔ1.RoundingRadius = 9.999999!
    Me.s_交付_交付日Ｔ1.Top = 4.30271E-07!
    Me.s_交付_交付日Ｔ1.Width = 1.023623!
    '
    's_交付_交付日Ｔ2
    '
    Me.s_交付_交付日Ｔ2.Height = 0.2362205!
    Me.s_交付_交付日Ｔ2.Left = 5.600394!
    Me.s_交付_交付日Ｔ2.LineWeight = 0!
    Me.s_交付_交付日Ｔ2.Name = "s_交付_交付日Ｔ2"
    Me.s_交付_交付日Ｔ2.RoundingRadius = 9.999999!
    Me.s_交付_交付日Ｔ2.Top = 0.0!
    Me.s_交付_交付日Ｔ2.Width = 1.771654!
    '
    's_交付_交付日Ｔ3
    '
    Me.s_交付_交付日Ｔ3.Height = 0.2362205!
    Me.s_交付_交付日Ｔ3.Left = 7.372048!
    Me.s_交付_交付日Ｔ3.LineWeight = 0!
    Me.s_交付_交付日Ｔ3.Name = "s_交付_交付日Ｔ3"
    Me.s_交付_交付日Ｔ3.RoundingRadius = 9.999999!
    Me.s_交付_交付日Ｔ3.Top = 0.0!
    Me.s_交付_交付日Ｔ3.Width = 1.259843!
    '
    's_交付_交付日Ｔ4
    '
    Me.s_交付_交付日Ｔ4.Height = 0.2362205!
    Me.s_交付_交付日Ｔ4.Left = 8.63189!
    Me.s_交付_交付日Ｔ4.LineWeight = 0!
    Me.s_交付_交付日Ｔ4.Name = "s_交付_交付日Ｔ4"
    Me.s_交付_交付日Ｔ4.RoundingRadius = 9.999999!
    Me.s_交付_交付日Ｔ4.Top = 0.0!
    Me.s_交付_交付日Ｔ4.Width = 2.106299!
    '
    'rpt居宅サービス照会内容
    '
    Me.MasterReport = False
    Me.PageSettings.DefaultPaperSize = False
    Me.PageSettings.Margins.Bottom = 0.5905512!
    Me.PageSettings.Margins.Left = 0.1968504!
    Me.PageSettings.Margins.Right = 0.5905512!
    Me.PageSettings.Margins.Top = 0.1968504!
    Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
    Me.PageSettings.PaperHeight = 11.69291!
    Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
    Me.PageSettings.PaperWidth = 8.267716!
    Me.PrintWidth = 10.77874!
    Me.Sections.Add(Me.PageHeader)
    Me.Sections.Add(Me.GroupHeader1)
    Me.Sections.Add(Me.Detail)
    Me.Sections.Add(Me.GroupFooter1)
    Me.Sections.Add(Me.PageFooter)
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; color: Black; font" & _
                "-family: ""ＭＳ ゴシック""; ddo-char-set: 162; font-size: 10pt", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
    CType(Me.txt照会依頼先H, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txt照会依頼年月日H, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txt照会依頼内容H, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txt回答者氏名H, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txt回答年月日H, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txt回答内容H, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txt利用者, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtH_タイトル, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtH_作成年月日, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lbl作成者, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lbl開催回数, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txt理由Ｔ, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txt理由, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lbl開催日, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Txt現在ページ, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Txtスラッシュ, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Txt最大ページ, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Txtフッタ左, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txt交付_交付日Ｔ4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txt交付_交付日Ｔ1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txt交付_交付日Ｔ2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txt交付_交付日Ｔ3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

  End Sub
  Private WithEvents Line1 As DataDynamics.ActiveReports.Line
  Private WithEvents Label1 As DataDynamics.ActiveReports.Label
  Private WithEvents txt利用者 As DataDynamics.ActiveReports.TextBox
  Private WithEvents txtH_タイトル As DataDynamics.ActiveReports.TextBox
  Private WithEvents txtH_作成年月日 As DataDynamics.ActiveReports.TextBox
  Private WithEvents Label10 As DataDynamics.ActiveReports.Label
  Private WithEvents Line2 As DataDynamics.ActiveReports.Line
  Private WithEvents Label2 As DataDynamics.ActiveReports.Label
  Private WithEvents lbl作成者 As DataDynamics.ActiveReports.Label
  Private WithEvents Line3 As DataDynamics.ActiveReports.Line
  Private WithEvents Label3 As DataDynamics.ActiveReports.Label
  Private WithEvents Line6 As DataDynamics.ActiveReports.Line
  Private WithEvents Label8 As DataDynamics.ActiveReports.Label
  Private WithEvents lbl開催回数 As DataDynamics.ActiveReports.Label
  Private WithEvents lbl開催日 As DataDynamics.ActiveReports.Label
  Private WithEvents Txt現在ページ As DataDynamics.ActiveReports.TextBox
  Private WithEvents Txtスラッシュ As DataDynamics.ActiveReports.TextBox
  Private WithEvents Txt最大ページ As DataDynamics.ActiveReports.TextBox
  Private WithEvents Txtフッタ左 As DataDynamics.ActiveReports.TextBox
  Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
  Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
  Private WithEvents txt交付_交付日Ｔ4 As DataDynamics.ActiveReports.TextBox
  Private WithEvents txt交付_交付日Ｔ1 As DataDynamics.ActiveReports.TextBox
  Private WithEvents txt交付_交付日Ｔ2 As DataDynamics.ActiveReports.TextBox
  Private WithEvents txt交付_交付日Ｔ3 As DataDynamics.ActiveReports.TextBox
  Private WithEvents sr_同意欄 As DataDynamics.ActiveReports.SubReport
  Private WithEvents s_交付_交付日Ｔ1 As DataDynamics.ActiveReports.Shape
  Private WithEvents s_交付_交付日Ｔ2 As DataDynamics.ActiveReports.Shape
  Private WithEvents s_交付_交付日Ｔ3 As DataDynamics.ActiveReports.Shape
  Private WithEvents s_交付_交付日Ｔ4 As DataDynamics.ActiveReports.Shape
  Private WithEvents txt照会依頼先H As DataDynamics.ActiveReports.TextBox
  Private WithEvents txt理由 As DataDynamics.ActiveReports.TextBox
  Private WithEvents s_理由 As DataDynamics.ActiveReports.Shape
  Private WithEvents txt照会依頼年月日H As DataDynamics.ActiveReports.TextBox
  Private WithEvents txt照会依頼内容H As DataDynamics.ActiveReports.TextBox
  Private WithEvents txt回答者氏名H As DataDynamics.ActiveReports.TextBox
  Private WithEvents txt回答年月日H As DataDynamics.ActiveReports.TextBox
  Private WithEvents txt回答内容H As DataDynamics.ActiveReports.TextBox
  Private WithEvents txt理由Ｔ As DataDynamics.ActiveReports.TextBox
  Private WithEvents S_H照会依頼先 As DataDynamics.ActiveReports.Shape
  Private WithEvents S_H照会依頼年月日 As DataDynamics.ActiveReports.Shape
  Private WithEvents S_H照会依頼内容 As DataDynamics.ActiveReports.Shape
  Private WithEvents S_H照会依頼回答者氏名 As DataDynamics.ActiveReports.Shape
  Private WithEvents S_H回答年月日 As DataDynamics.ActiveReports.Shape
  Private WithEvents S_H回答内容 As DataDynamics.ActiveReports.Shape
  Private WithEvents s_理由T As DataDynamics.ActiveReports.Shape

End Class
