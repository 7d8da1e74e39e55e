Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
''' <summary>
''' Summary description for rpt訪問看護療養費明細書_訪問日.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rpt訪問看護療養費明細書_訪問日 : Inherits DataDynamics.ActiveReports.ActiveReport
	Private WithEvents Detail As DataDynamics.ActiveReports.Detail
	Protected Overloads Overrides Sub dispose(ByVal disposing As Boolean)
		If disposing Then
		End If
		MyBase.Dispose(disposing)
	End Sub
	
	#Region "ActiveReports Designer generated code"
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(TelmeVik.rpt訪問看護療養費明細書_訪問日))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.lblOriginal = New DataDynamics.ActiveReports.Label()
        Me.txtOrginal = New DataDynamics.ActiveReports.TextBox()
        CType(Me.lblOriginal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrginal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtOrginal, Me.lblOriginal})
        Me.Detail.Height = 0.9448819!
        Me.Detail.Name = "Detail"
        '
        'lblOriginal
        '
        Me.lblOriginal.Height = 0.1574803!
        Me.lblOriginal.HyperLink = Nothing
        Me.lblOriginal.Left = 0.0!
        Me.lblOriginal.Name = "lblOriginal"
        Me.lblOriginal.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: center; vertical-ali" & _
            "gn: middle; ddo-font-vertical: none"
        Me.lblOriginal.Text = "11"
        Me.lblOriginal.Top = 0.05118111!
        Me.lblOriginal.Visible = False
        Me.lblOriginal.Width = 0.3937008!
        '
        'txtOrginal
        '
        Me.txtOrginal.CanGrow = False
        Me.txtOrginal.Height = 0.1692913!
        Me.txtOrginal.Left = 0.0!
        Me.txtOrginal.Name = "txtOrginal"
        Me.txtOrginal.Style = "color: Gray; font-family: ＭＳ 明朝; font-size: 11.25pt; text-align: center; text-ju" & _
            "stify: auto; vertical-align: middle; ddo-font-vertical: none"
        Me.txtOrginal.Text = "▲"
        Me.txtOrginal.Top = 0.01574803!
        Me.txtOrginal.Visible = False
        Me.txtOrginal.Width = 0.3937008!
        '
        'rpt訪問看護療養費明細書_訪問日
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 3.031496!
        Me.Sections.Add(Me.Detail)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt" & _
                    "; color: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblOriginal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrginal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents lblOriginal As DataDynamics.ActiveReports.Label
    Private WithEvents txtOrginal As DataDynamics.ActiveReports.TextBox
    #End Region
	
    Private index曜日の開始 As Integer
    Private 月末の日付 As Integer

    Private 記号ルール As String '一,右,重
    Private 記号リスト配列() As List(Of String)

    Private is様式四_訪問日_開始表示固定 As Boolean
    Private Sub New()

        'This call is required by the ActiveReports Designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal argIndex曜日の開始 As Integer, _
                   ByVal arg月末の日付 As Integer, _
                   ByVal arg記号ルール As String, _
                   ByVal arg記号リスト配列() As List(Of String), _
                   ByVal arg様式四_訪問日_開始表示固定 As Boolean)

        'This call is required by the ActiveReports Designer.
        InitializeComponent()
        Me.index曜日の開始 = argIndex曜日の開始
        Me.月末の日付 = arg月末の日付
        Me.記号ルール = arg記号ルール
        Me.記号リスト配列 = arg記号リスト配列
        Me.is様式四_訪問日_開始表示固定 = arg様式四_訪問日_開始表示固定

        createCalender()
    End Sub

    Private Sub createCalender()
        Dim SpanTop As Single = 0
        Dim SpanLeft As Single = 0
        Dim i日付index As Integer

        Dim cnt日付 As Integer
        Dim 日付List() As Integer

        Dim wLabel As DataDynamics.ActiveReports.Label

        If is様式四_訪問日_開始表示固定 Then
            Me.index曜日の開始 = 1
        End If

        日付List = create日付(Me.index曜日の開始, Me.月末の日付)

        i日付index = 1

        For tateIndex As Integer = 1 To 6
            For yokoIndex As Integer = 1 To 7
                cnt日付 = 日付List(i日付index)
                wLabel = New DataDynamics.ActiveReports.Label()

                If cnt日付 = 0 Then
                    wLabel.Text = ""
                Else
                    wLabel.Text = CStr(cnt日付)
                End If


                i日付index += 1
                wLabel.Location = New PointF(SpanLeft, SpanTop)
                wLabel.Size = Me.lblOriginal.Size
                wLabel.Font = Me.lblOriginal.Font
                wLabel.Alignment = Me.lblOriginal.Alignment
                wLabel.VerticalAlignment = Me.lblOriginal.VerticalAlignment
                Me.Detail.Controls.Add(wLabel)

                '記号
                Dim wList As List(Of String) = 記号リスト配列(cnt日付)
                If wList Is Nothing Then
                Else
                    Select Case Me.記号ルール
                        Case "一"
                            create記号_１つだけ(wList, SpanLeft, SpanTop)
                        Case "右"
                            create記号_右(wList, SpanLeft, SpanTop)
                        Case "重"
                            create記号_重(wList, SpanLeft, SpanTop)
                    End Select
                End If

                wLabel.BringToFront()
                SpanLeft += Me.lblOriginal.Width

            Next yokoIndex
            SpanTop += Me.lblOriginal.Height

            SpanLeft = 0
        Next tateIndex
    End Sub


    Private Sub create記号_１つだけ(ByVal arg記号List As List(Of String), ByVal defaultLeft As Single, ByVal defaultTop As Single)
        If arg記号List.Count = 0 Then
            Exit Sub
        End If

        Dim tx As New DataDynamics.ActiveReports.TextBox()

        tx.Text = arg記号List.Item(0)
        initTxtIcon(tx)

        tx.Left = defaultLeft
        tx.Top = defaultTop

        Me.Detail.Controls.Add(tx)
    End Sub

    Private Sub create記号_右(ByVal arg記号List As List(Of String), ByVal defaultLeft As Single, ByVal defaultTop As Single)
        Dim wLeftDefault As Single = defaultLeft

        For i As Integer = 0 To arg記号List.Count - 1

            If i = 3 Then
                Continue For
            End If

            Dim tx As New DataDynamics.ActiveReports.TextBox()
            tx.Text = arg記号List.Item(i)
            initTxtIcon(tx)

            tx.Top = defaultTop
            tx.Left = wLeftDefault

            If i > 0 Then
                tx.Font = New Font("ＭＳ ゴシック", 6.0F)
                tx.Width = 0.11F
                wLeftDefault = tx.Left + tx.Width
            Else
                wLeftDefault += 0.3F
            End If

            Me.Detail.Controls.Add(tx)
        Next
    End Sub


    Private Sub create記号_重(ByVal arg記号List As List(Of String), ByVal defaultLeft As Single, ByVal defaultTop As Single)

        For i As Integer = 0 To arg記号List.Count - 1

            Dim tx As New DataDynamics.ActiveReports.TextBox()

            tx.Text = arg記号List.Item(i)
            initTxtIcon(tx)

            tx.Left = defaultLeft
            tx.Top = defaultTop

            Me.Detail.Controls.Add(tx)
        Next
    End Sub
    Private Function create日付(KaishiYobiIndex As Integer, MonthOfDay As Integer) As Integer()

        Dim i日 As Integer
        Dim results() As Integer

        ReDim results(42)

        '日
        For i As Integer = 1 To KaishiYobiIndex - 1
            results(i) = 0
        Next

        '月末
        i日 = 1
        For i As Integer = KaishiYobiIndex To KaishiYobiIndex + MonthOfDay - 1
            results(i) = i日
            i日 += 1
        Next

        '空白部分
        For i As Integer = KaishiYobiIndex + 1 + MonthOfDay To 42
            results(i) = 0
        Next

        Return results
    End Function


    Private Sub initTxtIcon(txt As DataDynamics.ActiveReports.TextBox)
        txt.Size = Me.txtOrginal.Size

        txt.Font = Me.txtOrginal.Font
        txt.Alignment = Me.txtOrginal.Alignment
        txt.VerticalAlignment = Me.txtOrginal.VerticalAlignment

        txt.CanGrow = False

        If txt.Text = "▲" Then
            txt.ForeColor = System.Drawing.Color.FromArgb(220, 220, 220)
            txt.SendToBack()
        End If

    End Sub


End Class
