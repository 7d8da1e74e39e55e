' 008 printing: report classes run on the reporting stand-in (stubs/ActiveReports), and the print jobs from dialog to preview; values read back from the pages.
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

''' <summary>008's print jobs as the screens start them, for a client in the 008 database (TelmeVikDbFixture) with a certificate: the pages hold that client's data.</summary>
<Xunit.Collection("008 database")>
Public Class PrintJobTests
    Private ReadOnly _fx As TelmeVikDbFixture
    Private Shared _added As Boolean

    Public Sub New(fx As TelmeVikDbFixture)
        _fx = fx
        If _added Then Return
        _added = True
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_ﾌﾘｶﾞﾅ],[名_ﾌﾘｶﾞﾅ],[性別],[生年月日],[有効フラグ],[レコード作成情報],[レコード更新情報]) Values ('K0001','佐藤','久子','ｻﾄｳ','ﾋｻｺ','2','1940/05/06','1',GetDate(),GetDate())")
            SqlServerFixture.Run(c, "Insert Into [M_利用者情報_被保険者証] ([PK_被保険者証],[FK_利用者],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了],[表示_有効期間_開始],[表示_有効期間_終了],[レコード作成情報],[レコード更新情報]) Values ('H1','K0001','140004','0000012345','22','2024/01/01','2099/12/31','2024/01/01','2099/12/31',GetDate(),GetDate())")
            If SqlServerFixture.Rows(c, "Select * From [M_初期値情報]").Rows.Count = 0 Then SqlServerFixture.Run(c, "Insert Into [M_初期値情報] ([レコード作成情報]) Values (GetDate())")
            SqlServerFixture.Run(c, "Update [K_管理情報] Set [利用者_基本_更新日] = GetDate()")
        End Using
        TelmeVik.mCashManager.ReloadCashData()
    End Sub

    Private Shared Function CellTexts() As String()
        Return TelmeVik.m印刷処理.PrintDataListOfList.SelectMany(Function(p) p).Select(Function(c) c.Text1).Where(Function(t) t <> "").ToArray()
    End Function

    <Xunit.Fact>
    Public Sub ClientList_RowHoldsTheClient()
        TelmeVik.m印刷処理.PrintDataListOfList = New List(Of List(Of TelmeVik.c印刷_Cell))
        Call New TelmeVik.c印刷_利用者一覧().Exec利用者一覧印刷()
        Dim t = CellTexts()
        Xunit.Assert.Contains(t, Function(s) s.Contains("佐藤"))
        Xunit.Assert.Contains(t, Function(s) s.Contains("0000012345"))
    End Sub

    Private Shared _cells As List(Of TelmeVik.c印刷_Cell)
    Private Shared Function Friendly(o As Object, name As String) As Object
        Return o.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(o)
    End Function
    ''' <summary>Runs a print as the user does: OK on each print dialog, then takes the text of the preview's pages (reports) and closes it; a message box fails the test.</summary>
    Private Shared Function Preview(start As Action, ParamArray checks As String()) As List(Of String)
        Dim texts As New List(Of String)
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                   If TypeOf f Is TelmeVik.AbstractDlg印刷_ダイアログ Then
                                       For Each c In checks
                                           CType(Friendly(f, c), CheckBox).Checked = True
                                       Next
                                       CType(Friendly(f, "btnOK"), Button).PerformClick()
                                   ElseIf TypeOf f Is BelriTix.d印刷プレビュー_base Then
                                       Dim v = CType(Friendly(f, "Viewer"), DataDynamics.ActiveReports.Viewer.Viewer)
                                       texts.AddRange(v.Document.Pages.Cast(Of DataDynamics.ActiveReports.Document.Page).SelectMany(Function(p) p.Items).Where(Function(i) i.Text <> "").Select(Function(i) i.Text))
                                       f.Close()
                                   ElseIf TypeOf f Is _請求viewer.d印刷プレビュー Then
                                       _cells = TelmeVik.m印刷処理.PrintDataListOfList.SelectMany(Function(p) p).ToList()
                                       texts.AddRange(CellTexts())
                                       f.Close()
                                   ElseIf f.GetType().Name = "MessageBoxForm" Then
                                       texts.Add("MsgBox") : f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        start()
        t.Stop()
        Xunit.Assert.DoesNotContain("MsgBox", texts)
        Return texts
    End Function

    <Xunit.Fact>
    Public Sub FaceSheet_PageHoldsTheClient()
        TelmeVik.m印刷処理.PrintDataListOfList = New List(Of List(Of TelmeVik.c印刷_Cell))
        TelmeVik.c印刷_利用者台帳.選択利用者Key = "K0001"
        Call New TelmeVik.c印刷_利用者台帳().Exec利用者台帳印刷()
        Xunit.Assert.Equal(1, TelmeVik.m印刷処理.PrintDataListOfList.Count)
        Xunit.Assert.Contains(CellTexts(), Function(s) s.Contains("佐藤") AndAlso s.Contains("久子"))
        Xunit.Assert.Contains("被保険者番号：　0000012345", CellTexts())
    End Sub

    <Xunit.Fact>
    Public Sub CarePlan123_PreviewShowsTheClientsPlan()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [T_サービス計画_居宅_計画書1] ([FK_利用者],[FK_計画_基準],[計画書番号],[利用者_氏名],[被保険者番号],[意向],[方針],[S計画変更日],[レコード作成情報],[レコード更新情報]) Values ('K0001','1','1','佐藤 久子','0000012345','自宅で暮らしたい','通所で入浴','2024/04/01','2024/04/01','2024/04/01')")
        End Using
        Dim plans = TelmeVik.cデータ_基本.MakeList(Of TelmeVik.cデータ_計画書_計画書1)("T_サービス計画_居宅_計画書1", "[FK_利用者] = 'K0001'", "[計画書番号] desc", "")
        Dim texts = Preview(Sub() Call New TelmeVik.c印刷_サービス計画_居宅サービス計画_1_2_3(Nothing, "K0001", plans, 0, TelmeVik.en.印刷_方向.よこ, Nothing, 0).DoPrint(), "chkサービス計画書1", "chkサービス計画書2")
        Xunit.Assert.Contains("居宅サービス計画書（１）", texts)
        Xunit.Assert.Contains("佐藤 久子", texts)
        Xunit.Assert.Contains(texts, Function(s) s.Contains("自宅で暮らしたい"))
    End Sub

    <Xunit.Fact>
    Public Sub ProgressRecord_PagesHoldTheClientAndTheMarkedEntry()
        Dim rows As New List(Of TelmeVik.c記録系_基本) From {
            New TelmeVik.c記録系_基本 With {.FK_利用者 = "K0001", .年月日 = #4/10/2024#, .分類 = "電話", .内容 = "電話で体調を確認した", .印刷オプション = "1"},
            New TelmeVik.c記録系_基本 With {.FK_利用者 = "K0001", .年月日 = #4/11/2024#, .分類 = "訪問", .内容 = "印刷しない記録", .印刷オプション = ""}}
        Dim texts = Preview(Sub() Call New TelmeVik.c印刷_経過記録_居宅介護支援(Nothing, "K0001", rows).DoPrint())
        Xunit.Assert.Contains(texts, Function(s) s.Contains("佐藤 久子"))
        Xunit.Assert.Contains(texts, Function(s) s.Contains("電話で体調を確認した"))
        Xunit.Assert.DoesNotContain(texts, Function(s) s.Contains("印刷しない記録"))
    End Sub

    <Xunit.Fact>
    Public Sub SimpleAssessment_PagesHoldTheClientsAnswers()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [T_アセスメント_簡易アセスメント] ([FK_利用者],[作成番号],[登録seq番号],[作成年月日],[主介護者],[レコード作成情報],[レコード更新情報]) Values ('K0001','1','1','2024/04/05','長女が同居で介護','2024/04/05','2024/04/05')")
        End Using
        Dim list = TelmeVik.cデータ_基本.MakeList(Of TelmeVik.cデータ_簡易アセスメント)("T_アセスメント_簡易アセスメント", "[FK_利用者] = 'K0001'", "[作成番号] desc", "")
        Dim texts = Preview(Sub() Call New TelmeVik.c印刷_アセスメント_簡易アセスメント(Nothing, "K0001", list, 0, Nothing, 0).DoPrint())
        Xunit.Assert.Contains(texts, Function(s) s.Contains("佐藤"))
        Xunit.Assert.Contains(texts, Function(s) s.Contains("長女が同居で介護"))
        ' the title spans the sheet's width (Mono reports no printable area; the sheet is taken)
        Xunit.Assert.True(_cells.First(Function(c) c.Text1 = "簡易アセスメント").width > 1000)
    End Sub
End Class
