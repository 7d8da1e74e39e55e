' 008 printing: report classes run on the reporting stand-in (stubs/ActiveReports); values read back from the pages.
<Xunit.Collection("WinForms")>
Public Class PrintTests

    Private Shared Function Marks(ParamArray dayAndMarks As Object()) As List(Of String)()
        Dim a(31) As List(Of String)
        For i = 0 To dayAndMarks.Length - 1 Step 2
            a(CInt(dayAndMarks(i))) = New List(Of String)(CType(dayAndMarks(i + 1), String()))
        Next
        Return a
    End Function
    Private Shared Function Run(rpt As DataDynamics.ActiveReports.ActiveReport) As List(Of DataDynamics.ActiveReports.Document.PageItem)
        rpt.Run()
        Xunit.Assert.Equal(1, rpt.Document.Pages.Count)
        Return rpt.Document.Pages(0).Items.Where(Function(i) i.Kind = DataDynamics.ActiveReports.Document.PageItemKind.Text AndAlso i.Text <> "").ToList()
    End Function
    Private Shared Function Cell(items As List(Of DataDynamics.ActiveReports.Document.PageItem), text As String) As Drawing.RectangleF
        Return items.First(Function(i) i.Text = text).Bounds
    End Function

    <Xunit.Fact>
    Public Sub VisitDayCalendar_DaysFallInWeekdayColumnsAndMarkSitsOnItsDay()
        ' Day 1 on the 4th weekday column, 30 days; a visit mark on day 5.
        Dim items = Run(New TelmeVik.rpt訪問看護療養費明細書_訪問日(4, 30, "一", Marks(5, {"○"}), False))
        Xunit.Assert.Equal(Enumerable.Range(1, 30).Select(Function(d) CStr(d)).ToArray(), items.Where(Function(i) i.Text <> "○").Select(Function(i) i.Text).ToArray())
        Dim d1 = Cell(items, "1"), w = d1.Width, h = d1.Height
        ' Day 5 is the 8th cell: first column of the second week; day 30 the 33rd: fifth week, fifth column.
        Xunit.Assert.Equal(d1.Left - 3 * w, Cell(items, "5").Left, 3)
        Xunit.Assert.Equal(d1.Top + h, Cell(items, "5").Top, 3)
        Xunit.Assert.Equal(d1.Left + w, Cell(items, "30").Left, 3)
        Xunit.Assert.Equal(d1.Top + 4 * h, Cell(items, "30").Top, 3)
        Xunit.Assert.Equal(Cell(items, "5").Location, Cell(items, "○").Location)
    End Sub

    <Xunit.Fact>
    Public Sub VisitDayCalendar_FixedStartAndRightRule_FirstMarkOnDayNextOnesNarrowToItsRightFourthLeftOut()
        Dim items = Run(New TelmeVik.rpt訪問看護療養費明細書_訪問日(4, 31, "右", Marks(2, {"◎", "a", "b", "c", "d"}), True))
        Dim d1 = Cell(items, "1"), d2 = Cell(items, "2")
        Xunit.Assert.Equal(d1.Left + d1.Width, d2.Left, 3)   ' the fixed start puts day 1 in the first column
        Xunit.Assert.Equal(d2.Location, Cell(items, "◎").Location)
        Dim a = Cell(items, "a"), b = Cell(items, "b")
        Xunit.Assert.Equal(d2.Left + 0.3F, a.Left, 3)
        Xunit.Assert.Equal(a.Right, b.Left, 3)
        Xunit.Assert.Equal(0.11F, a.Width, 3)
        Xunit.Assert.DoesNotContain(items, Function(i) i.Text = "c")
        Xunit.Assert.Equal(b.Right, Cell(items, "d").Left, 3)
    End Sub
End Class
