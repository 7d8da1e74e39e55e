' Collects drawing commands (text, rectangles, lines, circles, images) as ActiveReports controls
' grouped by page number, then replays them onto report pages while the report runs. Callers pass
' coordinates in tenths of a millimetre, and M2I converts them to inches. Each control is stored
' in 帳票リスト under the current ページ, shifted by a fixed margin. When the report starts, ReportStart
' adds blank pages up to the highest page used, and FetchData reports one record per page.
' PageStart then draws that page's stored controls straight onto the document page, and ReportEnd
' clears the list.
Namespace FcReports

Public Class rpt印刷プレビュー変換
    Inherits レポート_base

#Region "ActiveReport デザイナで生成されたコード "

    ''' <summary>
    ''' Per-page store of every control the draw methods create; ページ selects the page that new
    ''' controls go to.
    ''' </summary>
    Public 帳票リスト As New rpt印刷プレビュー変換.c帳票_全ページ
    Public 用紙サイズ As Drawing.Printing.PaperKind
    Public Landscape As Boolean

    'レポートはレポートのクリーンアップのためのオーバーライド Dispose メソッドを上書きします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'メモ: 以下のプロシージャは ActiveReports デザイナで必要です。
    'ActiveReports デザイナを使用して変更できます。
    'コード エディタを使用しないでください。
    'ActiveReports デザイナを使用してレポートを修正する事が出来ます。
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt印刷プレビュー変換))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.BeginInit()
        ' 
        ' Detail
        ' 
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Height = 0.4041171!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        ' 
        ' rpt印刷プレビュー変換
        ' 
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0!
        Me.PageSettings.Margins.Left = 0.1968504!
        Me.PageSettings.Margins.Right = 0!
        Me.PageSettings.Margins.Top = 0.1968504!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 0.3520336!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.Detail)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; col" &
                    "or: Black; font-family: ""ＭＳ ゴシック""; ddo-char-set: 162", "Normal"))
        Me.EndInit()

    End Sub
#End Region

    ''' <summary>
    ''' Delegates to 帳票リスト, so setting it before drawing chooses the page that later draw calls
    ''' fill.
    ''' </summary>
    Public Property ページ() As Integer
        Get
            Return 帳票リスト.ページ
        End Get
        Set(ByVal Value As Integer)
            帳票リスト.ページ = Value
        End Set
    End Property
    Public Sub New(Optional ByVal 用紙サイズ As Drawing.Printing.PaperKind = Drawing.Printing.PaperKind.A4,
                   Optional Landscape As Boolean = True)
        MyBase.New()

        InitializeComponent()
        Me.用紙サイズ = 用紙サイズ
        Me.Landscape = Landscape

        ' Paper kind and orientation must be set before the size swap and the Detail height,
        ' because both read the resulting paper dimensions.
        With Me.PageSettings
            .PaperKind = 用紙サイズ
            .Orientation = If(Landscape, DataDynamics.ActiveReports.Document.PageOrientation.Landscape, DataDynamics.ActiveReports.Document.PageOrientation.Portrait)
            ' Forces the longer side to be the width: landscape A4 goes from 8.267716 x 11.69291
            ' to 11.69291 x 8.267716.
            If Landscape Then
                Dim temp As Single
                Dim tempHeight As Single

                temp = .PaperWidth
                tempHeight = .PaperHeight
                .PaperWidth = Math.Max(temp, tempHeight)
                .PaperHeight = Math.Min(temp, tempHeight)

            End If

            c印刷関連.CorrectPrintWidth(Me) 'Landscapeの設定変更時に毎回実行

            ' The Detail band fills the printable height, e.g. 8.267716 - (0.1968504 + 0) =
            ' 8.0708656 in landscape A4, so each detail record takes one page.
            Me.Detail.Height = .PaperHeight - (.Margins.Top + .Margins.Bottom)
        End With
        Me.自動インジケータ = False
    End Sub
    ''' <summary>
    ''' Pre-creates blank document pages until there are as many as the highest page holding
    ''' controls; PageStart later draws into these by index.
    ''' </summary>
    Private Sub c印刷プレビュー変換2_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Dim addPage As DataDynamics.ActiveReports.Document.Page
        While Me.Document.Pages.Count < 帳票リスト.最大ページ
            addPage = New DataDynamics.ActiveReports.Document.Page()
            addPage.Orientation = Me.PageSettings.Orientation
            With Me.PageSettings
                ' Width is the print width plus horizontal margins and gutter, minus
                ' CmToInch(0.01).
                addPage.Width = Me.PrintWidth + (.Margins.Left + .Margins.Right + .Gutter) - Me.CmToInch(0.01)
                ' Detail height plus vertical margins gives back the full paper height set in the
                ' constructor.
                addPage.Height = Me.Detail.Height + (.Margins.Top + .Margins.Bottom)
            End With
            Me.Document.Pages.Add(addPage)
        End While

        g.Dispose()
        pic.Dispose()
        page.Dispose()
    End Sub


    ''' <summary>
    ''' Drops all stored controls and the measuring page once the report finishes.
    ''' </summary>
    Private Sub rpt印刷プレビュー変換_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        帳票リスト.Clear()
        帳票リスト = Nothing
        page.Dispose()
        page = Nothing


    End Sub

    ''' <summary>
    ''' Turns CR into a marker, strips LF and tabs, then turns the marker back into CRLF, so "a"
    ''' CRLF "b" stays one line break while a lone LF or tab disappears.
    ''' </summary>
    Private Function 文字列チェック_AR(ByVal 文字列 As String, Optional ByVal trim As Boolean = True) As String
        '改行コードが XMLでは認識されないため 一時置き換え
        Dim returnChar As String = "[FC_VBCRLF]"

        Dim strRet As String = 文字列.Replace(vbCr, returnChar).Replace(vbCr, "").Replace(vbLf, "").Replace(vbTab, "").Replace(returnChar, vbCrLf)
        If trim Then
            strRet = strRet.Trim
        End If
        Return strRet
    End Function


    ''' <summary>
    ''' Builds a one-row table with one column per key; an empty dictionary gives a table with no
    ''' columns and one empty row.
    ''' </summary>
    Private Function DictionaryToDataTable(dictionary As Dictionary(Of String, String)) As DataTable
        Dim dt As New DataTable()

        'カラム追加
        For Each key As String In dictionary.Keys
            dt.Columns.Add(key)
        Next

        'データ追加
        Dim row As DataRow = dt.NewRow()
        For Each e As KeyValuePair(Of String, String) In dictionary
            row(e.Key) = e.Value
        Next

        dt.Rows.Add(row)

        Return dt
    End Function
    ''' <summary>
    ''' Draws text at (x, y) in tenths of a millimetre using 9pt ＭＳ ゴシック; the label is sized to the
    ''' measured text rather than wrapping at a fixed width.
    ''' </summary>
    Public Sub draw文字列(ByVal x As Int32, ByVal y As Int32, ByVal text As String)
        sw文字列.Start()
        Dim wLabel As New DataDynamics.ActiveReports.Label
        wLabel.Left = M2I(x)
        wLabel.Top = M2I(y)
        wLabel.WordWrap = True
        Dim wFont As Font = New Font("ＭＳ ゴシック", 9)
        wLabel.Font = wFont
        labelのSize調整(wLabel, text, wFont)
        wLabel.Text = 文字列チェック_AR(text)

        wFont.Dispose()
        帳票リスト.add(wLabel)
        sw文字列.Stop()
    End Sub
    ''' <summary>
    ''' Same as the default-font overload, but with a caller-chosen text colour.
    ''' </summary>
    Public Sub draw文字列(ByVal x As Int32, ByVal y As Int32, ByVal text As String, ByVal textColor As System.Drawing.Color)
        sw文字列.Start()
        Dim wLabel As New DataDynamics.ActiveReports.Label
        wLabel.Left = M2I(x)
        wLabel.Top = M2I(y)
        wLabel.WordWrap = True
        Dim wFont As Font = New Font("ＭＳ ゴシック", 9)
        wLabel.Font = wFont
        wLabel.ForeColor = textColor
        labelのSize調整(wLabel, text, wFont)
        wLabel.Text = 文字列チェック_AR(text)
        wFont.Dispose()
        帳票リスト.add(wLabel)
        sw文字列.Stop()
    End Sub
    Public Sub draw文字列(ByVal x As Int32, ByVal y As Int32, ByVal text As String, ByVal textColor As System.Drawing.Color, ByVal fontName As String, ByVal fontsize As Integer, ByVal bold As Boolean)
        sw文字列.Start()
        Dim wFont As Font = Nothing
        ' An empty font name selects 9pt regular ＭＳ ゴシック and ignores fontsize and bold.
        If fontName = "" Then
            wFont = New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        Else
            Dim wFontStyle As FontStyle = FontStyle.Regular
            If bold Then
                wFontStyle = FontStyle.Bold
            End If
            wFont = New Font(fontName, fontsize, wFontStyle)
        End If
        Dim wLabel As New DataDynamics.ActiveReports.Label
        wLabel.Left = M2I(x)
        wLabel.Top = M2I(y)
        wLabel.WordWrap = True
        wLabel.Font = wFont
        wLabel.ForeColor = textColor
        labelのSize調整(wLabel, text, wFont)
        wLabel.Text = 文字列チェック_AR(text)
        wFont.Dispose()
        帳票リスト.add(wLabel)
        sw文字列.Stop()
    End Sub
    ''' <summary>
    ''' Uses the caller's font object as-is and leaves it undisposed, so the caller keeps ownership
    ''' of it.
    ''' </summary>
    Public Sub draw文字列(ByVal x As Int32, ByVal y As Int32, ByVal text As String, ByVal textColor As System.Drawing.Color, ByVal wfont As System.Drawing.Font)
        sw文字列.Start()
        Dim wLabel As New DataDynamics.ActiveReports.Label
        wLabel.Left = M2I(x)
        wLabel.Top = M2I(y)
        wLabel.WordWrap = True
        wLabel.Font = wfont
        wLabel.ForeColor = textColor
        labelのSize調整(wLabel, text, wfont)
        wLabel.Text = 文字列チェック_AR(text)
        帳票リスト.add(wLabel)
        sw文字列.Stop()

    End Sub
    ''' <summary>
    ''' Position and size are all given in tenths of a millimetre and converted with M2I.
    ''' </summary>
    Public Sub DrawImage(ByVal image As Image, ByVal x As Int32, ByVal y As Int32, ByVal width As Integer, ByVal height As Integer)
        sw図形.Start()
        Dim wPic As New DataDynamics.ActiveReports.Picture
        wPic.Image = image
        wPic.Left = M2I(x)
        wPic.Top = M2I(y)

        wPic.Width = M2I(width)
        wPic.Height = M2I(height)
        帳票リスト.add(wPic)
        sw図形.Stop()
    End Sub
    ''' <summary>
    ''' Draws an unfilled rectangle between two corners; width and height come from x2 - x1 and y2 -
    ''' y1.
    ''' </summary>
    Public Sub draw四角形(ByVal x1 As Int32,
                        ByVal y1 As Int32,
                        ByVal x2 As Int32,
                        ByVal y2 As Int32,
                        ByVal frameColor As System.Drawing.Color,
                        Optional ByVal 線幅 As Integer = 1)
        sw図形.Start()

        Dim s As New DataDynamics.ActiveReports.Shape
        s.Left = M2I(x1)
        s.Top = M2I(y1)

        s.Width = M2I(x2 - x1)
        s.Height = M2I(y2 - y1)

        ' A zero-size rectangle gets a transparent line, so 四角形調整 marks it transparent and nothing
        ' visible is drawn.
        If x1 = x2 AndAlso y1 = y2 Then
            s.LineColor = Color.Transparent
        Else
            s.LineColor = frameColor
        End If
        s.LineWeight = 線幅調整(線幅)
        s.BackColor = Color.Transparent
        四角形調整(s)
        帳票リスト.add(s)
        sw図形.Stop()
    End Sub
    ''' <summary>
    ''' Unlike draw四角形, the frame colour is always applied, even for a zero-size rectangle, and the
    ''' interior is filled with backColor.
    ''' </summary>
    Public Sub draw四角形_塗りつぶし(ByVal x1 As Int32,
                                       ByVal y1 As Int32,
                                       ByVal x2 As Int32,
                                       ByVal y2 As Int32,
                                       ByVal frameColor As System.Drawing.Color,
                                       ByVal backColor As System.Drawing.Color,
                                       Optional 線幅 As Integer = 1)
        sw図形.Start()
        Dim s As New DataDynamics.ActiveReports.Shape
        s.Left = M2I(x1)
        s.Top = M2I(y1)

        s.Width = M2I(x2 - x1)
        s.Height = M2I(y2 - y1)


        s.LineColor = frameColor
        s.LineWeight = 線幅調整(線幅)
        s.BackColor = backColor
        四角形調整(s)
        帳票リスト.add(s)
        sw図形.Stop()
    End Sub

    ''' <summary>
    ''' Stores the two endpoints separately, so lines may run in any direction.
    ''' </summary>
    Public Sub draw直線(ByVal x1 As Int32,
                        ByVal y1 As Int32,
                        ByVal x2 As Int32,
                        ByVal y2 As Int32,
                        ByVal frameColor As System.Drawing.Color,
                        Optional ByVal 線幅 As Integer = 1)
        sw図形.Start()
        Dim l As New DataDynamics.ActiveReports.Line
        l.X1 = M2I(x1)
        l.X2 = M2I(x2)
        l.Y1 = M2I(y1)
        l.Y2 = M2I(y2)



        l.LineColor = frameColor
        l.LineWeight = 線幅調整(線幅)

        帳票リスト.add(l)
        sw図形.Stop()
    End Sub
    ''' <summary>
    ''' Applies only to shapes whose line colour is Transparent: their line style becomes
    ''' Transparent, which makes PageStart use a transparent pen, and they shrink by 0.00348 inch
    ''' each way.
    ''' </summary>
    Public Sub 四角形調整(ByVal shape As DataDynamics.ActiveReports.Shape)
        If shape.LineColor = Color.Transparent Then
            shape.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
            shape.Width += -0.00348F
            shape.Height += -0.00348F
        End If
    End Sub
    ''' <summary>
    ''' Maps a caller line width to a weight: 1 gives 0.1, 2 to 4 give 1, 5 to 9 give 2, and 10 or
    ''' more give width/10 (15 gives 1.5).
    ''' </summary>
    Public Function 線幅調整(ByVal 線幅 As Integer) As Single
        Dim 返り値 As Single = 0.1
        If 1 < 線幅 AndAlso 線幅 <= 4 Then
            返り値 = 1
        ElseIf 4 < 線幅 AndAlso 線幅 < 10 Then
            返り値 = 2
        Else
            返り値 = 線幅 / 10.0
        End If
        Return 返り値
    End Function
    ''' <summary>
    ''' Converts centre and radius to a bounding box, e.g. centre (100,100) with radius 50 gives
    ''' left/top M2I(50) and size M2I(100).
    ''' </summary>
    Public Sub draw円(ByVal 中心点x As Int32, ByVal 中心点y As Int32, ByVal 半径r As Int32, ByVal frameColor As System.Drawing.Color, Optional ByVal 線幅 As Integer = 1)
        sw図形.Start()
        Dim e As New DataDynamics.ActiveReports.Shape

        e.Left = M2I(中心点x - 半径r)
        e.Top = M2I(中心点y - 半径r)
        e.Width = M2I(半径r * 2)
        e.Height = M2I(半径r * 2)

        e.LineColor = frameColor
        e.LineWeight = 線幅調整(線幅)
        e.Style = DataDynamics.ActiveReports.ShapeType.Ellipse
        帳票リスト.add(e)
        sw図形.Stop()
    End Sub
    ''' <summary>
    ''' Fills the circle with the frame colour and uses a fixed line weight of 1 instead of 線幅調整.
    ''' </summary>
    Public Sub draw円_塗りつぶし(ByVal 中心点x As Int32, ByVal 中心点y As Int32, ByVal 半径r As Int32, ByVal frameColor As System.Drawing.Color)
        sw図形.Start()
        Dim e As New DataDynamics.ActiveReports.Shape

        e.Left = M2I(中心点x - 半径r)
        e.Top = M2I(中心点y - 半径r)
        e.Width = M2I(半径r * 2)
        e.Height = M2I(半径r * 2)

        e.LineColor = frameColor
        e.LineWeight = 1
        e.Style = DataDynamics.ActiveReports.ShapeType.Ellipse
        e.BackColor = frameColor
        帳票リスト.add(e)
        sw図形.Stop()
    End Sub
    ''' <summary>
    ''' Vertical text takes an explicit box size and is not auto-sized by labelのSize調整.
    ''' </summary>
    Public Sub draw文字列_たて_印刷専用(ByVal x As Int32, ByVal y As Int32, ByVal width As Int32, ByVal height As Int32, ByVal text As String, ByVal c As Color, ByVal fontObj As Font)

        sw文字列.Start()
        Dim wVerticalLabel As New DataDynamics.ActiveReports.Label
        wVerticalLabel.Left = M2I(x)
        wVerticalLabel.Top = M2I(y)
        wVerticalLabel.Font = fontObj
        wVerticalLabel.ForeColor = c
        wVerticalLabel.Width = M2I(width)
        wVerticalLabel.Height = M2I(height)

        wVerticalLabel.VerticalText = True
        wVerticalLabel.Text = 文字列チェック_AR(text)

        帳票リスト.add(wVerticalLabel)
        sw文字列.Stop()
    End Sub
    ''' <summary>
    ''' Measures text, and the is印字 flag selects the method and the units of the result.
    ''' </summary>
    Public Function calc文字列_高さと幅(ByVal i文字列 As String,
                                ByVal wFont As Font,
                                Optional ByVal is印字 As Boolean = False,
                                Optional ByVal isTrim As Boolean = True) As SizeF
        sw高さと幅の取得.Start()
        If is印字 = False Then
            ' Appends a "1" and then subtracts that character's width, so trailing characters of
            ' the text still count toward the measured width.
            Dim retSize As SizeF = g.MeasureString(文字列チェック_AR(i文字列, False) & "1", wFont)
            Dim One文字SizeF As SizeF = g.MeasureString("1", wFont)
            retSize.Width -= One文字SizeF.Width

            'インチ変換
            retSize.Height = retSize.Height / 100 * 25.4F * 10
            retSize.Width = retSize.Width / 100 * 25.4F * 10
            sw高さと幅の取得.Stop()
            Return retSize
        Else

            ' The print path measures with the ActiveReports page and returns its size
            ' unconverted; labelのSize調整 assigns that value directly to the label size.
            page.Font = wFont
            Dim ret = page.MeasureText(文字列チェック_AR(i文字列, isTrim))

            sw高さと幅の取得.Stop()
            Return ret
        End If
    End Function
    ''' <summary>
    ''' Measuring objects shared by calc文字列_高さと幅: g for the screen path and page for the print path.
    ''' </summary>
    Dim pic As New System.Windows.Forms.PictureBox
    Dim g As System.Drawing.Graphics = pic.CreateGraphics()
    Dim page As New DataDynamics.ActiveReports.Document.Page
    ''' <summary>
    ''' Sizes the label to its trimmed text, then moves it right to keep leading half-width spaces
    ''' as indentation.
    ''' </summary>
    Public Sub labelのSize調整(ByRef label As DataDynamics.ActiveReports.Label, ByVal i文字列 As String, ByVal wFont As Font)
        Dim retSize As SizeF = calc文字列_高さと幅(i文字列, wFont, True, True)

        ' Replaces leading spaces of the end-trimmed text with "1" characters, so "  AB" becomes
        ' "11AB", and the width difference equals the width of the spaces.
        Dim i半角スペースの_左余白分を加算 As String = New String("1"c, i文字列.TrimEnd.Length - i文字列.TrimEnd.TrimStart(" "c).Length) & i文字列.TrimEnd.TrimStart(" "c) 'スペースが ActiveReportsでは認識されないため

        Dim scapeRetSize As SizeF = calc文字列_高さと幅(i半角スペースの_左余白分を加算, wFont, True, False)

        label.Height = retSize.Height
        label.Width = retSize.Width

        '半角スペースの差のサイズを左に足す
        If scapeRetSize.Width - retSize.Width > 0 Then
            ' The label moves right by the extra width, e.g. the width of "11" for two leading
            ' spaces.
            label.Left += scapeRetSize.Width - retSize.Width
        End If

        label.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Top
        label.Left += 0.00695F
    End Sub
    ''' <summary>
    ''' Converts tenths of a millimetre to inches: 254 becomes 254 / 25.4 / 10 = 1.0 inch; the * 100
    ''' / 100 leaves the value unchanged.
    ''' </summary>
    Private Function M2I(ByVal mili10 As Int32) As Single
        Return mili10 / 25.4F / 10 * 100 / 100.0
    End Function
    Private Function M2I(ByVal mili10 As Double) As Single
        Return mili10 / 25.4F / 10 * 100 / 100
    End Function

    ''' <summary>
    ''' Replays the stored controls for the current page onto the pre-created document page of the
    ''' same index.
    ''' </summary>
    Private Sub rpt印刷プレビュー変換_PageStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.PageStart
        ' Once past the last used page or after a print cancel, pages are removed from the end
        ' until only PageNumber - 1 remain, and nothing is drawn.
        If 帳票リスト.最大ページ < Me.PageNumber OrElse m印刷プレビュー変換.IsPrintCancel Then
            '存在しないページ数が指定されている場合
            While Me.PageNumber - 1 < Me.Document.Pages.Count
                Dim page = Me.Document.Pages(Me.Document.Pages.Count - 1)

                Me.Document.Pages.Remove(page)

            End While
            Exit Sub
        End If
        Dim wPage = Me.Document.Pages.Item(Me.PageNumber - 1)
        ' Pages with no stored controls get an empty list, so they stay blank.
        Dim wコントロールList = 帳票リスト.Getコントロールリスト(Me.PageNumber)
        For Each ctl In wコントロールList
            ' Compares exact type names, so a subclass of Label, Shape, Picture or Line matches no
            ' branch and is skipped.
            Dim wTypeName = ctl.GetType.ToString
            If wTypeName = GetType(DataDynamics.ActiveReports.Label).ToString Then
                Dim wLabel As DataDynamics.ActiveReports.Label = ctl
                wPage.PenStyle = DataDynamics.ActiveReports.Document.PenStyles.Solid
                wPage.PenWidth = 1 '少しでも早く
                wPage.BackColor = Color.Transparent
                wPage.Font = wLabel.Font
                wPage.VerticalText = wLabel.VerticalText
                wPage.TextAlignment = wLabel.Alignment
                wPage.ForeColor = wLabel.ForeColor
                wPage.TextJustify = wLabel.TextJustify
                wPage.DrawText(wLabel.Text, wLabel.Bounds)
            ElseIf wTypeName = GetType(DataDynamics.ActiveReports.Shape).ToString Then
                Dim shape As DataDynamics.ActiveReports.Shape = ctl
                If shape.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent Then
                    wPage.PenStyle = DataDynamics.ActiveReports.Document.PenStyles.Transparent
                Else
                    wPage.PenStyle = DataDynamics.ActiveReports.Document.PenStyles.Solid
                End If

                wPage.PenWidth = shape.LineWeight
                wPage.ForeColor = shape.LineColor
                wPage.BackColor = shape.BackColor

                ' Only Ellipse and Rectangle shapes are drawn; any other ShapeType is skipped.
                Select Case shape.Style
                    Case DataDynamics.ActiveReports.ShapeType.Ellipse
                        wPage.DrawEllipse(shape.Left, shape.Top, shape.Width, shape.Height)
                    Case DataDynamics.ActiveReports.ShapeType.Rectangle
                        wPage.DrawRect(shape.Left, shape.Top, shape.Width, shape.Height)
                End Select

            ElseIf wTypeName = GetType(DataDynamics.ActiveReports.Picture).ToString Then
                Dim wPicture As DataDynamics.ActiveReports.Picture = ctl
                wPage.DrawImage(wPicture.Image, wPicture.Bounds)
            ElseIf wTypeName = GetType(DataDynamics.ActiveReports.Line).ToString Then

                Dim wLine As DataDynamics.ActiveReports.Line = ctl
                If wLine.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent Then
                    wPage.PenStyle = DataDynamics.ActiveReports.Document.PenStyles.Transparent
                Else
                    wPage.PenStyle = DataDynamics.ActiveReports.Document.PenStyles.Solid
                End If
                wPage.BackColor = Color.Transparent
                wPage.PenWidth = wLine.LineWeight
                wPage.ForeColor = wLine.LineColor


                wPage.DrawLine(wLine.X1, wLine.Y1, wLine.X2, wLine.Y2)
            End If

        Next

    End Sub
    Private Sub rpt印刷プレビュー変換_PageEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.PageEnd
    End Sub

    ''' <summary>
    ''' Page-keyed collection of controls; the SortedDictionary keeps pages in ascending order.
    ''' </summary>
    Public Class c帳票_全ページ
        Private コントロールリスト As New SortedDictionary(Of Int32, List(Of DataDynamics.ActiveReports.ARControl))
        Private mページ As Int32 = 1
        ''' <summary>
        ''' Every added control is moved right and down by CmToInch(0.5).
        ''' </summary>
        Private m余白_左 As Single = CmToInch(0.5)
        Private m余白_上 As Single = CmToInch(0.5)
        Public Property ページ() As Int32
            Get
                Return mページ
            End Get
            Set(ByVal Value As Int32)
                mページ = Value
            End Set
        End Property

        Private m最大ページ As Int32 = 0

        ''' <summary>
        ''' Scans all page keys and keeps the largest in m最大ページ, which only ever rises; an empty
        ''' list gives 0.
        ''' </summary>
        Public ReadOnly Property 最大ページ() As Int32
            Get
                For Each wPage As Int32 In コントロールリスト.Keys
                    If m最大ページ < wPage Then
                        m最大ページ = wPage
                    End If
                Next
                Return m最大ページ
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                ' Counts pages that hold controls, not the controls themselves.
                Return コントロールリスト.Count
            End Get
        End Property
        Public Sub add(ByVal ctl As DataDynamics.ActiveReports.ARControl)
            add(ctl, mページ)
        End Sub
        ''' <summary>
        ''' Changes the control's own Left and Top, so adding the same control twice shifts it
        ''' twice.
        ''' </summary>
        Public Sub add(ByVal ctl As DataDynamics.ActiveReports.ARControl, ByVal page As Integer)
            ctl.Left += Me.m余白_左
            ctl.Top += Me.m余白_上
            If コントロールリスト.ContainsKey(page) Then
                コントロールリスト.Item(page).Add(ctl)
            Else
                Dim ctls As New List(Of DataDynamics.ActiveReports.ARControl)
                ctls.Add(ctl)
                コントロールリスト.Add(page, ctls)

            End If
        End Sub
        Public Function Getコントロールリスト(ByVal page As Integer) As List(Of DataDynamics.ActiveReports.ARControl)

            If コントロールリスト.ContainsKey(page) Then
                Return コントロールリスト.Item(page)
            End If
            Return New List(Of DataDynamics.ActiveReports.ARControl)
        End Function

        ''' <summary>
        ''' Resets the current page to 0, so later add calls without a page argument store controls
        ''' under page 0.
        ''' </summary>
        Public Sub Clear()
            コントロールリスト.Clear()
            mページ = 0
        End Sub

    End Class

    ''' <summary>
    ''' Supplies one data record per page: EOF is set once the counter passes 最大ページ or printing is
    ''' cancelled, so N pages produce N detail records.
    ''' </summary>
    Private Sub rpt印刷プレビュー変換_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Static count As Integer = 0

        count += 1
        If count > 帳票リスト.最大ページ OrElse m印刷プレビュー変換.IsPrintCancel Then
            eArgs.EOF = True
        Else
            eArgs.EOF = False
        End If

    End Sub

End Class

End Namespace
