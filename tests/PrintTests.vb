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
    Friend Shared Function Friendly(o As Object, name As String) As Object
        Const f = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance
        Dim p = o.GetType().GetProperty(name, f)
        Return If(p IsNot Nothing, p.GetValue(o), o.GetType().GetField(name, f).GetValue(o))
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

    ''' <summary>Sheet 2 printed from an open sheet 1 (its rows loaded) with the signatures set for sheet 1 only: sheet 2 holds no signature field.</summary>
    <Xunit.Fact>
    Public Sub CarePlan2_FromAnOpenSheet1_SignaturesStayOnSheet1()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [T_サービス計画_居宅_計画書1] ([FK_利用者],[FK_計画_基準],[計画書番号],[利用者_氏名],[S計画変更日]) Values ('K0001','7','7','佐藤 久子','2024/05/01')")
        End Using
        Dim p As New TelmeVik.cデータ_計画書_計画書1
        p.LoadData("", "[FK_計画_基準] = 7", "")
        Dim texts = Preview(Sub() Call New TelmeVik.c印刷_サービス計画_居宅サービス計画_1_2_3(Nothing, "K0001", {p}, 0, TelmeVik.en.印刷_方向.よこ, p, 7).DoPrint(), "chk利用者同意署名", "chk署名捺印欄計画書1のみ", "chkサービス計画書2")
        Xunit.Assert.Contains("居宅サービス計画書（２）", texts)
        Xunit.Assert.DoesNotContain("利用者署名・捺印", texts)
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
    ''' <summary>The rehabilitation plan screen: a new plan is saved under the client and numbered, listed when the screen reopens, and its print (dialog, then pages) holds the plan under its client.</summary>
    <Xunit.Fact>
    Public Sub RehabPlanScreen_SavedPlanIsListedAndPrintsTheClient()
        ' the client picked in the client list, as the list does it
        Dim Pick = Sub(screen As TelmeVik.c画面_基本)
                       GetType(TelmeVik.fc).Assembly.GetType("TelmeVik.mFirstCare_共通情報").GetProperty("Selected利用者Key").SetValue(Nothing, "KY印刷_1")
                       screen.カテゴリ別共通リスト_Click("KY印刷_1")
                   End Sub
        Month()
        Dim s As New TelmeVik.cリハビリテーション実施計画書
        s.クライアントForm_Myプログラム開始()
        Pick(s)
        s.InvokeClearData()
        s.Invoke新規作成時DataSet(#4/5/2024#, Nothing, "", Nothing)
        s.InvokeData2Screen()
        Xunit.Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(True))

        Dim s2 As New TelmeVik.cリハビリテーション実施計画書
        s2.クライアントForm_Myプログラム開始()
        Pick(s2)
        Xunit.Assert.Equal(1, s2.画面_DataSelectList.Items.Count)
        Xunit.Assert.Equal(1, DirectCast(s2.Getデータ_基本(), TelmeVik.cデータ_リハビリテーション実施計画書).作成番号)
        Dim texts = Preview(Sub() s2.InvokePrintData())
        Xunit.Assert.Contains(texts, Function(t) t.StartsWith("リハビリテーション実施計画書"))
        Xunit.Assert.Contains(texts, Function(t) t.Contains("山田"))
    End Sub

    ''' <summary>The schedule list's client management table: a row per client of the care manager.</summary>
    <Xunit.Fact>
    Public Sub ClientManagementTable_RowHoldsTheClient()
        TelmeVik.m印刷処理.PrintDataListOfList = New List(Of List(Of TelmeVik.c印刷_Cell))
        TelmeVik.c印刷_利用者管理表.指定年月日 = #5/1/2024#
        TelmeVik.c印刷_利用者管理表.ケアマネージャ_Key = ""
        Call New TelmeVik.c印刷_利用者管理表().Exec利用者管理表印刷()
        Xunit.Assert.Contains(CellTexts(), Function(s) s.Contains("佐藤"))
    End Sub

    ''' <summary>KY印刷_1's May 2024 month, planned and actual: three bathing visits; the bathing office J12 and the care-plan office J43 are the own ones.</summary>
    Private Shared _month As Boolean
    Private Sub Month()
        If _month Then Return
        _month = True
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称],[地域区分],[有効フラグ],[種類12_訪問入浴],[詳細_訪問入浴_特別地域]) Values ('J12','1370000012','入浴ステーション','1級地','1','1','1.なし')")
            SqlServerFixture.Run(c, "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_ﾌﾘｶﾞﾅ],[名_ﾌﾘｶﾞﾅ],[性別],[生年月日],[有効フラグ],[レコード作成情報],[レコード更新情報]) Values ('KY印刷_1','山田','花子','ﾔﾏﾀﾞ','ﾊﾅｺ','女','1940/02/03','1',GetDate(),GetDate())")
            SqlServerFixture.Run(c, "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[PK_被保険者証],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了],[表示_有効期間_開始],[表示_有効期間_終了],[支援事業者_番号1],[支援事業者_名称1_届出年月日]) Values ('KY印刷_1','H2','131011','0000067890','要介護１','2024/04/01','2027/03/31','2024/04/01','2027/03/31','1370000043','2024/04/01')")
            SqlServerFixture.Run(c, "Insert Into [T_予定管理_月単位情報] ([FK_利用者],[PK_プラン_メイン],[ケアプラン_対象年月],[ケアプラン_状態]) Values ('KY印刷_1','P1','202405','確定')")
            SqlServerFixture.Run(c, "Insert Into [T_実績管理_月単位情報] ([FK_利用者],[PK_実績_メイン],[実績_対象年月],[実績_状態]) Values ('KY印刷_1','M1','202405','確定')")
            For Each d In {2, 9, 16}
                SqlServerFixture.Run(c, String.Format("Insert Into [T_予定管理_居宅月間] ([FK_利用者],[FK_プラン_メイン],[PK_プラン_居宅月間],[FK_サービス事業所],[対象_サービス種類],[対象_サービスコード],[対象_サービスコード名称],[サービス開始日時],[サービス終了日時]) Values ('KY印刷_1','P1','P1_{0}','J12','12','1111','訪問入浴','2024/05/{0} 10:00','2024/05/{0} 11:00')", d))
                SqlServerFixture.Run(c, String.Format("Insert Into [T_実績管理_居宅_月間] ([FK_利用者],[FK_実績_メイン],[PK_実績_居宅月間],[FK_サービス事業所],[対象_サービス種類],[対象_サービスコード],[対象_サービスコード名称],[サービス開始日時],[サービス終了日時]) Values ('KY印刷_1','M1','M1_{0}','J12','12','1111','訪問入浴','2024/05/{0} 10:00','2024/05/{0} 11:00')", d))
            Next
            SqlServerFixture.Run(c, "Insert Into [M_登録情報_自社] ([自己_PK_事業所_12],[自己_PK_事業所_43]) Values ('J12','J43');Update [K_管理情報] Set [サービス事業所情報_更新日] = GetDate(), [利用者_基本_更新日] = GetDate(), [自社情報_更新日] = GetDate()")
        End Using
        ' The trial (a new user's way in) licenses every kind: J43 counts as the own care-plan office.
        TelmeVik.fc.Is体験版モード = True
        TelmeVik.mCashManager.InitCashData()
        TelmeVik.mCashManager.ReloadCashData(True)
        TelmeVik.mCashManager.Set認証適用後の自社のFK_サービス提供事業所List(Nothing)
    End Sub

    ''' <summary>The monthly schedule and actuals screens' print: the month loaded as the screen loads it, the use and provision slips with their attachments.</summary>
    <Xunit.Theory>
    <Xunit.InlineData(TelmeVik.en.プランまたは実績.プラン)>
    <Xunit.InlineData(TelmeVik.en.プランまたは実績.実績)>
    Public Sub ProvisionSlip_PagesHoldTheMonthsVisits(kind As TelmeVik.en.プランまたは実績)
        Month()
        Dim k As New TelmeVik.c請求_利用者情報(TelmeVik.en.請求計算方式.利用提供票別表_方式)
        k.InitLoad("KY印刷_1", #5/1/2024#, TelmeVik.en.請求_初期DB読込み_オプション.暫定または確定の全てのデータ, True)
        k.Make公費情報(#5/1/2024#, Nothing)
        k.Make負担額減額(#5/1/2024#, Nothing)
        _請求viewer.PropRes.DlgPrintRiyohyo = 1 : _請求viewer.PropRes.DlgPrintRiyoBepyo = 1
        _請求viewer.PropRes.DlgPrintTeikyohyo = 1 : _請求viewer.PropRes.DlgPrintTeikyoBepyo = 1
        TelmeVik.m印刷処理.PrintDataListOfList = New List(Of List(Of TelmeVik.c印刷_Cell))
        Call New TelmeVik.c印刷_利用提供票_別表().個別_オプション指定による印刷処理(kind, TelmeVik.en.印刷_ソート順.氏名順, k, Nothing)
        Dim pages = TelmeVik.m印刷処理.PrintDataListOfList.Select(Function(p) p.Select(Function(c) c.Text1).ToList()).ToList()
        Xunit.Assert.Equal(4, pages.Count) ' use slip, its attachment, provision slip, its attachment
        Xunit.Assert.All(pages, Sub(p) Xunit.Assert.Contains("ﾔﾏﾀﾞ ﾊﾅｺ", p))
        Xunit.Assert.Contains("0 日", pages(0)) ' no short stays before: none entered reads as 0
        Xunit.Assert.Equal({"入浴ステーション", "1370000012", "訪問入浴", "121111"}, pages(3).SkipWhile(Function(t) t <> "入浴ステーション").Take(4).ToArray())
    End Sub

    ''' <summary>The actuals list's batch print of the month's use and provision slips (the dialog's choices as it hands them over): the client's pages with the certificate.</summary>
    <Xunit.Fact>
    Public Sub ProvisionSlipBatch_PagesHoldTheMonthsClient()
        Month()
        TelmeVik.c印刷_利用提供票_別表.一括印刷_対象年月_YMD = #5/1/2024#
        _請求viewer.PropRes.DlgPrintRiyohyo = 1 : _請求viewer.PropRes.DlgPrintRiyoBepyo = 0
        _請求viewer.PropRes.DlgPrintTeikyohyo = 0 : _請求viewer.PropRes.DlgPrintTeikyoBepyo = 0
        TelmeVik.m印刷処理.PrintDataListOfList = New List(Of List(Of TelmeVik.c印刷_Cell))
        Dim dlg As New TelmeVik.d印刷中
        Call New TelmeVik.c印刷_利用提供票_別表().Exec利用提供票_別表印刷(TelmeVik.en.プランまたは実績.実績, dlg, Nothing, Nothing)
        Dim page = TelmeVik.m印刷処理.PrintDataListOfList.Single().Select(Function(c) c.Text1).ToList()
        Xunit.Assert.Contains("ﾔﾏﾀﾞ ﾊﾅｺ", page)
        Xunit.Assert.Contains("0000067890", page)
        Xunit.Assert.Contains("入浴ステーション", page)
    End Sub

    ''' <summary>The actuals list's monthly actuals list (provider mode): a row per visit of the own bathing office in the month.</summary>
    <Xunit.Fact>
    Public Sub MonthlyActualsList_RowsHoldTheOwnOfficesVisits()
        Month()
        GetType(TelmeVik.c画面_基本).Assembly.GetType("TelmeVik.mFirstCare_共通情報").GetField("Selected基準年月").SetValue(Nothing, 202405) ' the month the list shows
        TelmeVik.c印刷_実績一覧印刷.選択利用者Key = "KY印刷_1"
        TelmeVik.c印刷_実績一覧印刷.Is訪問入浴 = True
        TelmeVik.m印刷処理.PrintDataListOfList = New List(Of List(Of TelmeVik.c印刷_Cell))
        Dim dlg As New TelmeVik.d印刷中
        Call New TelmeVik.c印刷_実績一覧印刷().Exec実績一覧印刷(dlg, dlg.lblMsg, dlg.pbar進行状況)
        Dim t = CellTexts()
        Xunit.Assert.Contains(t, Function(s) s.Contains("山田"))
        Xunit.Assert.Equal(3, t.Count(Function(s) s.StartsWith("1111") AndAlso s.EndsWith("訪問入浴")))
    End Sub

    ''' <summary>A new record of the screen for the client picked as the client list does it, with the client's name entered in the field named (if any), saved, then printed as the print button does (each dialog OK'd, the boxes named ticked): the preview's texts.</summary>
    Private Function SavedAndPrinted(s As Object, service As String, nameField As String, ParamArray checks As String()) As List(Of String)
        Month()
        s.クライアントForm_Myプログラム開始()
        CarePlanTests.SelectClient("KY印刷_1")
        s.カテゴリ別共通リスト_Click("KY印刷_1")
        s.InvokeClearData()
        s.Invoke新規作成時DataSet(#4/5/2024#, Nothing, service, Nothing)
        s.InvokeData2Screen()
        If nameField <> "" Then CarePlanTests.C(Of TextBox)(s, nameField).Text = "山田 花子"
        Xunit.Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(True))
        Return Preview(Sub() s.InvokePrintData(), checks)
    End Function

    ''' <summary>The certification survey: the saved survey prints with the client entered.</summary>
    <Xunit.Fact>
    Public Sub CertificationSurvey_PrintHoldsTheClient()
        Xunit.Assert.Contains(SavedAndPrinted(New TelmeVik.c利用者情報_認定調査票, "", "txt対象者氏名"), Function(x) x.Contains("山田 花子"))
    End Sub

    ''' <summary>The independence programme's home-care review: the new record carries the client's name onto its sheet.</summary>
    <Xunit.Fact>
    Public Sub HomeCareReview_PrintHoldsTheClient()
        Xunit.Assert.Contains("要介護者等の氏名：山田 花子", SavedAndPrinted(New TelmeVik.c包括的自立支援プログラム_在宅の検討, "", ""))
    End Sub

    ''' <summary>The care plan's basic survey: its print dialog (the plan dialogs' common base) and the sheet with the client entered.</summary>
    <Xunit.Fact>
    Public Sub BasicSurvey_PrintHoldsTheClient()
        Xunit.Assert.Contains("利用者名：山田 花子 様", SavedAndPrinted(New TelmeVik.cサービス計画_基本調査票, "", "txt利用者氏名"))
    End Sub

    ''' <summary>The service-use application for a service kind: the client's name from the client's data.</summary>
    <Xunit.Fact>
    Public Sub ServiceApplication_PrintHoldsTheClient()
        Xunit.Assert.Contains(SavedAndPrinted(New TelmeVik.cサービス計画_サービス利用申込み, "13", ""), Function(x) x.Contains("山田 花子"))
    End Sub

    ''' <summary>The home-help application's print: its 【利用申込内容】 section stands above the care-management office block and reception table at the foot of the page (it was placed after them, over the table).</summary>
    <Xunit.Fact>
    Public Sub ServiceApplication_ContentStandsAboveTheOfficeBlock()
        SavedAndPrinted(New TelmeVik.cサービス計画_サービス利用申込み, "11", "")
        Dim top = Function(t As String) _cells.First(Function(c) c.Text1 = t).top
        Xunit.Assert.True(top("【利用申込内容】") < top("【居宅介護支援事業者】"))
        Xunit.Assert.True(top("備　　考：") < top("【居宅介護支援事業者】"))
    End Sub

    ''' <summary>The assessment list's guideline print: the chosen assessment prints every one of its pages, face sheet first.</summary>
    <Xunit.Fact>
    Public Sub GuidelineList_PrintsEveryPageOfTheAssessment()
        Month()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [T_アセスメント_ガイドライン00_メイン] ([FK_利用者],[作成番号],[登録seq番号],[作成年月日],[氏名]) Values ('KY印刷_1','1','1','2024/04/05','山田 花子')")
        End Using
        Dim list = TelmeVik.cデータ_基本.MakeList(Of TelmeVik.cデータ_ガイドライン00_基準)("T_アセスメント_ガイドライン00_メイン", "[FK_利用者] = 'KY印刷_1'", "[作成番号] desc", "")
        Dim t = Preview(Sub() Call New TelmeVik.c印刷_アセスメント_全社協ガイドライン(Nothing, "KY印刷_1", list, 0, Nothing, 0).DoPrint())
        Xunit.Assert.Equal("フェースシート", t(1))
        Xunit.Assert.Contains("家族状況とインフォーマルな支援の状況", t)
        Xunit.Assert.Contains("住居等の状況", t)
    End Sub

    ''' <summary>The care-plan list's prevention plan print: the plan chosen with its first sheet ticked prints the client.</summary>
    <Xunit.Fact>
    Public Sub PreventionPlanList_PrintHoldsTheClient()
        Month()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [T_サービス計画_予防_基本情報1] ([FK_利用者],[PK_計画_基準],[計画書番号],[計画基準日],[利用者氏名]) Values ('KY印刷_1','1','1','2024/04/05','山田 花子')")
        End Using
        Dim plans = TelmeVik.cデータ_基本.MakeList(Of TelmeVik.cデータ_予防計画書_基本情報1)("T_サービス計画_予防_基本情報1", "[FK_利用者] = 'KY印刷_1'", "[計画書番号] desc", "")
        Dim t = Preview(Sub() Call New TelmeVik.c印刷_サービス計画_予防サービス計画(Nothing, "KY印刷_1", plans, 0, Nothing, 0).DoPrint(), "chk基本情報1")
        Xunit.Assert.Contains(t, Function(x) x.Contains("山田 花子"))
    End Sub

    ''' <summary>The cautions screen's print: the client and the notes as they stand on the screen.</summary>
    <Xunit.Fact>
    Public Sub Cautions_PrintHoldsTheClientAndTheNote()
        Month()
        Dim rows As New List(Of TelmeVik.c記録系_基本) From {New TelmeVik.c記録系_基本 With {.FK_利用者 = "KY印刷_1", .年月日 = #4/10/2024#, .分類 = "転倒", .内容 = "段差で転びやすい"}}
        Dim t = Preview(Sub() Call New TelmeVik.c印刷_利用者情報_注意事項_画面(Nothing, "KY印刷_1", rows).DoPrint())
        Xunit.Assert.Contains(t, Function(x) x.Contains("山田"))
        Xunit.Assert.Contains(t, Function(x) x.Contains("段差で転びやすい"))
    End Sub

    ''' <summary>The client list's certificate list: a row per client with a valid certificate.</summary>
    <Xunit.Fact>
    Public Sub CertificateList_RowHoldsTheClient()
        TelmeVik.m印刷処理.PrintDataListOfList = New List(Of List(Of TelmeVik.c印刷_Cell))
        TelmeVik.c印刷_被保険者証一覧.指定年月日 = Today
        Call New TelmeVik.c印刷_被保険者証一覧().Exec被保険者証一覧印刷()
        Xunit.Assert.Contains(CellTexts(), Function(s) s.Contains("佐藤"))
        Xunit.Assert.Contains("0000012345", CellTexts())
    End Sub

    ''' <summary>The certificate screen's print (被保険者証 印刷, no privacy masking): the card's panels hold the client's name, number and care level, and the insurer number one digit a box.</summary>
    <Xunit.Fact>
    Public Sub CertificateCard_PreviewHoldsTheClientsCard()
        Month()
        Dim card As New TelmeVik.cデータ_利用者_被保
        card.LoadData("", "[FK_利用者] = 'KY印刷_1'", "")
        Dim t = PrintJobTestsB.Preview(Sub() card.Print被保険者証())
        Xunit.Assert.Contains(t, Function(x) x.Contains("山田") AndAlso x.Contains("花子"))
        Xunit.Assert.Contains(t, Function(x) x.Contains("0000067890"))
        Xunit.Assert.Contains(t, Function(x) x.Contains("要介護１"))
        Xunit.Assert.Contains("131011", String.Concat(t.Select(Function(x) If(x.Length = 1, x, "|"))))
    End Sub

    ''' <summary>The care plan's sheets 4–6 (meeting, inquiry, monitoring), each new (新規) on the client's plan (1), a text entered, saved and printed from its screen: the sheet holds the client and the text.</summary>
    <Xunit.Theory>
    <Xunit.InlineData(GetType(TelmeVik.c計画書_サービス担当者会議), "chk場所", "サービス担当者会議の要点")>
    <Xunit.InlineData(GetType(TelmeVik.c計画書_照会内容), "txt照会内容_理由", "サービス担当者に対する照会（依頼）内容")>
    <Xunit.InlineData(GetType(TelmeVik.c計画書_モニタリング評価), "txt評価総括", "モニタリング")>
    Public Sub CarePlanSheet456_PrintHoldsTheClientAndTheText(screen As Type, box As String, title As String)
        Month()
        CarePlanTests.SelectClient("KY印刷_1")
        Dim plan As TelmeVik.cデータ_計画書_計画書1 = Nothing
        For Each s In {New TelmeVik.c計画書_計画書1, CType(Activator.CreateInstance(screen), TelmeVik.Abstract画面_基本_計画書関連)}
            s.クライアントForm_Myプログラム開始()
            s.カテゴリ別共通リスト_Click("KY印刷_1")
            s.InvokeClearData()
            s.Invoke新規作成時DataSet(#5/10/2024#, plan, "", Nothing)
            s.InvokeData2Screen()
            If plan IsNot Nothing Then CarePlanTests.C(Of TextBox)(s, box).Text = "週2回の入浴"
            Xunit.Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(True))
            If plan Is Nothing Then plan = CType(s.Getデータ_基本(), TelmeVik.cデータ_計画書_計画書1)
        Next
        ' As the user sees it after the save: the screen opened again on the client lists the saved sheet.
        Dim d = CType(Activator.CreateInstance(screen), TelmeVik.Abstract画面_基本_計画書関連)
        d.クライアントForm_Myプログラム開始()
        d.カテゴリ別共通リスト_Click("KY印刷_1")
        Dim t = PrintJobTestsB.Preview(Sub() d.InvokePrintData())
        Xunit.Assert.Contains(t, Function(x) x.Contains(title))
        Xunit.Assert.Contains(t, Function(x) x.Contains("山田 花子"))
        Xunit.Assert.Contains(t, Function(x) x.Contains("週2回の入浴"))
    End Sub

    ''' <summary>Each preview renders all its pages, from the first: the page counter the last preview left past its end is not carried over.</summary>
    <Xunit.Fact>
    Public Sub Preview_SecondPreviewRendersAllItsPages()
        For i = 1 To 2
            TelmeVik.m印刷処理.PrintDataListOfList = New List(Of List(Of TelmeVik.c印刷_Cell)) From {New List(Of TelmeVik.c印刷_Cell), New List(Of TelmeVik.c印刷_Cell)}
            Dim pv As New TelmeVik.c印刷プレビュー(TelmeVik.en.印刷_方向.よこ, "プレビュー")
            Dim ctl As New Printing.PreviewPrintController
            pv.dForm.PrintDocument1.PrintController = ctl
            pv.dForm.PrintDocument1.Print()
            Xunit.Assert.Equal(2, ctl.GetPreviewPageInfo().Length)
        Next
    End Sub

    ''' <summary>The preview's 全ページ印刷, OK on the print dialog: both pages go to the printer, not to the preview's own controller that the preview left on the document.</summary>
    <Xunit.Fact>
    Public Sub Preview_PrintAllSendsEveryPageToThePrinter()
        TelmeVik.m印刷処理.PrintDataListOfList = New List(Of List(Of TelmeVik.c印刷_Cell)) From {New List(Of TelmeVik.c印刷_Cell), New List(Of TelmeVik.c印刷_Cell)}
        Dim pv As New TelmeVik.c印刷プレビュー(TelmeVik.en.印刷_方向.たて, "印刷")
        Dim printed = 0, clicked = False
        AddHandler pv.dForm.PrintDocument1.PrintPage, Sub(s, e) If Not pv.dForm.PrintDocument1.PrintController.IsPreview Then printed += 1
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               Dim dlg = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f IsNot pv.dForm AndAlso f.Visible AndAlso f.AcceptButton IsNot Nothing)
                               If dlg IsNot Nothing Then
                                   dlg.AcceptButton.PerformClick()
                               ElseIf pv.dForm.btn全ページ印刷.Enabled AndAlso Not clicked Then
                                   clicked = True
                                   pv.dForm.BeginInvoke(New Action(AddressOf pv.dForm.btn全ページ印刷.PerformClick))
                               End If
                           End Sub
        t.Start()
        pv.Show(0, 1)
        t.Stop()
        Xunit.Assert.Equal(2, printed)
    End Sub

    ''' <summary>The provision slip's provider boxes stand in one column on each of its 13 rows, the empty rows under the month's one service too (an empty row left out the name's overlay cell, so the next row's box was copied under the planned-count label).</summary>
    <Xunit.Fact>
    Public Sub ProvisionSlip_ProviderBoxesStandInOneColumn()
        Month()
        Dim k As New TelmeVik.c請求_利用者情報(TelmeVik.en.請求計算方式.利用提供票別表_方式)
        k.InitLoad("KY印刷_1", #5/1/2024#, TelmeVik.en.請求_初期DB読込み_オプション.暫定または確定の全てのデータ, True)
        _請求viewer.PropRes.DlgPrintRiyohyo = 0 : _請求viewer.PropRes.DlgPrintRiyoBepyo = 0
        _請求viewer.PropRes.DlgPrintTeikyohyo = 1 : _請求viewer.PropRes.DlgPrintTeikyoBepyo = 0
        TelmeVik.m印刷処理.PrintDataListOfList = New List(Of List(Of TelmeVik.c印刷_Cell))
        Call New TelmeVik.c印刷_利用提供票_別表().個別_オプション指定による印刷処理(TelmeVik.en.プランまたは実績.プラン, TelmeVik.en.印刷_ソート順.氏名順, k, Nothing)
        Dim page = TelmeVik.m印刷処理.PrintDataListOfList.Single()
        Dim box = page.First(Function(c) c.Text1 = "入浴ステーション")
        Xunit.Assert.Equal(13, page.Where(Function(c) c.left = box.left AndAlso c.width = box.width AndAlso c.height = box.height).Count())
    End Sub

    ''' <summary>The prevention support plan's A3 print (通常) of a plan with an assessment row and no goal or point row: one page with the assessment (a block with no row had no page 1, and the print ended in an index error).</summary>
    <Xunit.Fact>
    Public Sub PreventionSupportPlanA3_PrintsAPlanWithoutGoals()
        Dim plan As New TelmeVik.cデータ_予防計画書_支援計画表 With {
            .詳細_アセスメント行データ = {New TelmeVik.cデータ_予防支援計画_アセスメント行 With {.アセスメント = "歩行が不安定"}},
            .詳細_目標行データ = {}, .詳細_ポイント行データ = {}}
        Dim pages As New List(Of List(Of TelmeVik.c印刷_Cell))
        plan.PrintA3_通常(0, pages, New TelmeVik.cデータ_予防計画書_基本情報1 With {.FK_利用者 = "K0001"})
        Xunit.Assert.Equal(1, pages.Count)
        Xunit.Assert.Contains(pages(0), Function(c) c.Text1 IsNot Nothing AndAlso c.Text1.Contains("歩行が不安定"))
    End Sub

    ''' <summary>The inquiry sheet (照会内容) with an inquiry of 40 lines: the row runs on over the next page with its lines 31 to 40 (each page's part began again at line 1, and the last ten lines were lost).</summary>
    <Xunit.Fact>
    Public Sub InquirySheet_LongInquiryGoesOnWithItsLaterLines()
        Dim text = String.Join(vbCrLf, Enumerable.Range(1, 40).Select(Function(i) "照会" & i))
        Dim rpt As New TelmeVik.rpt居宅サービス照会内容(New TelmeVik.cデータ_計画書_計画書1, New TelmeVik.cデータ_照会内容 With {.FK_利用者 = "K0001", .詳細行データ = {New TelmeVik.cデータ_照会内容_詳細 With {.照会内容 = text}}})
        rpt.Run()
        Dim texts = rpt.Document.Pages.Cast(Of DataDynamics.ActiveReports.Document.Page).SelectMany(Function(pg) pg.Items).Select(Function(i) i.Text).ToList()
        Xunit.Assert.Contains(texts, Function(t) t IsNot Nothing AndAlso t.StartsWith("照会31") AndAlso t.EndsWith("照会40"))
    End Sub
End Class
