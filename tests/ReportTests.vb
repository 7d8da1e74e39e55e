' 006: reports built on the reporting stand-in (stubs/ActiveReports), run as 008 runs them through the preview classes.
<Xunit.Collection("WinForms")>
Public Class ReportTests

    ''' <summary>
    ''' Builds one header cell and one detail cell per column name, with every width at 1.5F. Each
    ''' header caption is the name plus "欄", and each detail cell keeps the bare name, so both lists
    ''' stay aligned by index.
    ''' </summary>
    Private Shared Function Layout(ParamArray columns As String()) As FcReports.c印刷関連.テーブル_レイアウト
        Dim l As New FcReports.c印刷関連.テーブル_レイアウト
        For Each c In columns
            l.列情報_Head.Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報(c & "欄", 1.5F))
            l.列情報_Detail.Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報(c, 1.5F))
        Next
        Return l
    End Function
    ''' <summary>
    ''' Each row array must give values in the column order 氏名, 点数, PageBreak. The tests put "true"
    ''' in PageBreak to end the page after that row.
    ''' </summary>
    Private Shared Function Rows(ParamArray values As String()()) As DataTable
        Dim t As New DataTable
        t.Columns.Add("氏名") : t.Columns.Add("点数") : t.Columns.Add("PageBreak")
        For Each v In values
            t.Rows.Add(v)
        Next
        Return t
    End Function
    ''' <summary>
    ''' Keeps only text items, in page order, so lines and frames do not affect the assertions.
    ''' </summary>
    Private Shared Function Texts(p As DataDynamics.ActiveReports.Document.Page) As List(Of String)
        Return p.Items.Where(Function(i) i.Kind = DataDynamics.ActiveReports.Document.PageItemKind.Text).Select(Function(i) i.Text).ToList()
    End Function
    ''' <summary>Opens the preview as 008 does and closes it once shown; returns the viewer's document.</summary>
    Private Shared Function Preview(rpt As DataDynamics.ActiveReports.ActiveReport) As DataDynamics.ActiveReports.Document.Document
        Dim pv As New FcReports.c印刷プレビューActiveReports(FcReports.AR_en.印刷_方向.たて, "テスト", New FcReports.c印刷関連_定義)
        AddHandler pv.dForm_AR.Shown, Sub() pv.dForm_AR.Close()
        pv.Show(rpt)
        ' The document is read after Show returns, which is after the preview has run the report.
        Return rpt.Document
    End Function

    <Xunit.Fact>
    Public Sub TableReport_PreviewShowsHeaderAndRowValues()
        Dim doc = Preview(New FcReports.rpt_sテーブル(Rows({"山田太郎", "85", ""}, {"佐藤花子", "92", ""}), Layout("氏名", "点数")))
        Xunit.Assert.Equal(1, doc.Pages.Count)
        Dim t = Texts(doc.Pages(0))
        ' Empty text items are dropped so that only headers and then row values, in row order, are
        ' compared.
        Xunit.Assert.Equal({"氏名欄", "点数欄", "山田太郎", "85", "佐藤花子", "92"}, t.Where(Function(s) s <> "").ToArray())
    End Sub

    <Xunit.Fact>
    Public Sub TableReport_PageBreakColumnStartsNewPageAfterThatRow()
        ' Only the first row sets PageBreak, so page 0 holds "一" alone and "二" and "三" fall onto
        ' page 1.
        Dim rpt As New FcReports.rpt_sテーブル(Rows({"一", "1", "true"}, {"二", "2", ""}, {"三", "3", ""}), Layout("氏名"))
        rpt.Run()
        Xunit.Assert.Equal(2, rpt.Document.Pages.Count)
        Xunit.Assert.Contains("一", Texts(rpt.Document.Pages(0)))
        Xunit.Assert.DoesNotContain("二", Texts(rpt.Document.Pages(0)))
        Xunit.Assert.Equal({"二", "三"}, Texts(rpt.Document.Pages(1)).Where(Function(s) s = "二" OrElse s = "三").ToArray())
    End Sub

    ''' <summary>A report run with its automatic indicator sets the indicator's maximum from its data rows, known before any page.</summary>
    <Xunit.Fact>
    Public Sub AutoIndicator_MaximumIsTheRowCount()
        Dim rpt As New FcReports.レポート_base With {.DataSource = Rows({"一", "1", ""}, {"二", "2", ""}), .自動インジケータ = True}
        rpt.Run()
        ' Two data rows give a Maximum of 2.
        Xunit.Assert.Equal(2, rpt.dFormインジケータ.Controls.OfType(Of ProgressBar)().Single().Maximum)
    End Sub

    <Xunit.Fact>
    Public Sub ThinLineTable_LongTextStretchesEveryCellOfItsRowOnly()
        ' Twelve copies of the seven-character phrase make 84 characters, enough to wrap within a
        ' 1.5 column.
        Dim longText = String.Concat(Enumerable.Repeat("長い文章です。", 12))
        Dim rpt As New FcReports.rpt_sテーブル_細線用(Rows({longText, "1", ""}, {"短い", "2", ""}), Layout("氏名", "点数"))
        rpt.Run()
        Dim items = rpt.Document.Pages(0).Items
        Dim boundsOf = Function(s As String) items.First(Function(i) i.Text = s).Bounds
        Dim tall = boundsOf(longText), beside = boundsOf("1"), nextRow = boundsOf("短い")
        Xunit.Assert.True(tall.Height > 0.5F)
        ' The short cell in the same row must grow to the tall cell's height, while the next row
        ' starts at the tall cell's bottom and stays short.
        Xunit.Assert.Equal(tall.Height, beside.Height, 3)
        Xunit.Assert.Equal(tall.Bottom, nextRow.Top, 2)
        Xunit.Assert.True(nextRow.Height < 0.4F)
    End Sub

    <Xunit.Fact>
    Public Sub CellPreview_DrawsEachCellListAsAPage()
        Dim pages As New List(Of List(Of FcReports.c印刷_Cell))
        For Each caption In {"一枚目の欄", "二枚目の欄"}
            Dim cells As New List(Of FcReports.c印刷_Cell)
            ' Each page gets a 600 by 80 captioned cell at 100,100 and a straight line at y 300.
            Dim c As New FcReports.c印刷_Cell(cells, 100, 100, 600, 80, Color.White, caption)
            c.CellCreate直線(cells, 100, 300, 600)
            pages.Add(cells)
        Next
        Dim pv As New FcReports.c印刷プレビュー変換(FcReports.AR_en.印刷_方向.A4_たて, "セル", New FcReports.c印刷関連_定義, False)
        pv.PrintDataListOfList = pages
        Dim doc As DataDynamics.ActiveReports.Document.Document = Nothing
        ' The callback captures the document the converter builds, since the test never holds a
        ' report object.
        pv.ModifyDocument = Sub(d) doc = d
        AddHandler pv.dForm_AR.Shown, Sub() pv.dForm_AR.Close()
        ' The range 0 to Count - 1 covers both cell lists, one page each.
        pv.Show(0, pages.Count - 1)
        Xunit.Assert.Equal(2, doc.Pages.Count)
        Xunit.Assert.Equal({"一枚目の欄"}, Texts(doc.Pages(0)).ToArray())
        Xunit.Assert.Equal({"二枚目の欄"}, Texts(doc.Pages(1)).ToArray())
        ' the frame, then the line 30 mm down: 10 mm + the 5 mm page margin from the top
        Dim line = doc.Pages(0).Items.Last()
        Xunit.Assert.Equal(DataDynamics.ActiveReports.Document.PageItemKind.Line, line.Kind)
        ' The expected offset of 3.5 cm divided by 2.54 gives about 1.378 inches, compared to two
        ' decimals.
        Xunit.Assert.Equal(3.5F / 2.54F, line.Bounds.Y, 2)
    End Sub

    <Xunit.Fact>
    Public Sub PdfOfChosenPages_HoldsOnlyThosePagesText()
        Dim rpt As New FcReports.rpt_sテーブル(Rows({"甲", "1", "true"}, {"乙", "2", ""}), Layout("氏名"))
        rpt.Run()
        ' Page indices are zero-based, so {1} exports only the page holding "乙".
        Dim path = FcReports.c印刷関連.ExportPagesToTempPdfFile(rpt.Document, {1})
        ' ISO-8859-1 maps each byte to one character, so the binary PDF reads as text without
        ' loss.
        Dim pdf = IO.File.ReadAllText(path, Text.Encoding.GetEncoding("iso-8859-1"))
        IO.File.Delete(path)
        ' "/Count 1" shows the page tree holds a single page.
        Xunit.Assert.Contains("/Count 1", pdf)
        ' Text is expected as the character's four-digit uppercase hex code in angle brackets.
        Xunit.Assert.Contains("<" & AscW("乙"c).ToString("X4") & ">", pdf)
        Xunit.Assert.DoesNotContain("<" & AscW("甲"c).ToString("X4") & ">", pdf)
    End Sub
End Class
