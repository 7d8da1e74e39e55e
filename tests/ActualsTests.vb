Imports Xunit
Imports TelmeVik

''' <summary>実績管理's screens in provider mode: the actuals list and its prints, over a client's month as 確定 stores it.</summary>
<Collection("008 database")>
Public Class ActualsTests
    Private ReadOnly _fx As TelmeVikDbFixture

    Public Sub New(fx As TelmeVikDbFixture)
        _fx = fx
    End Sub

    ''' <summary>The list (一覧表示, 利用者別一覧) of 2026/12 in provider mode holds the client whose 訪問入浴 actuals the own office settled.</summary>
    <Fact>
    Public Sub ActualsList_ProviderMonthHoldsTheSettledClient()
        ScheduleTests.ProviderMonth(_fx, "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_ﾌﾘｶﾞﾅ],[名_ﾌﾘｶﾞﾅ],[性別],[生年月日],[有効フラグ]) Values ('KYJ1','実績','一郎','ｼﾞｯｾｷ','ｲﾁﾛｳ','男','1938/07/08','1')",
                                    "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[PK_被保険者証],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了],[表示_有効期間_開始],[表示_有効期間_終了]) Values ('KYJ1','HJ1','131011','0000077777','要介護１','2024/04/01','2027/03/31','2024/04/01','2027/03/31')",
                                    "Insert Into [T_実績管理_月単位情報] ([FK_利用者],[PK_実績_メイン],[実績_対象年月],[実績_状態]) Values ('KYJ1','MJ1','202612','確定')",
                                    "Insert Into [T_実績管理_単位数管理] ([FK_利用者],[FK_メイン],[PK_単位数管理],[年月],[サービス種類コード],[FK_サービス提供事業所番号],[訪通_当月単位数],[訪通_保険対象_当月単位数]) Values ('KYJ1','MJ1','MJ1_1','202612','12.訪問入浴','J12',3750,3750)")
        GetType(fc).Assembly.GetType("TelmeVik.Run").GetField("PageNo").SetValue(Nothing, 0)
        Dim s As New c実績管理_一覧
        s.Renew表示用リストBy条件一致()
        Dim names = s.一覧データリスト.Where(Function(d) s.Is条件_一致(d)).Select(Function(d) d.内部キー_FK_利用者).ToList()
        Assert.Contains("KYJ1", names)
    End Sub

    ''' <summary>実績管理 → 加減算設定 in care-manager mode: the month's 居宅介護支援 add-on saved on the screen is stored with the month's other settings and shown again when the screen reopens.</summary>
    <Fact>
    Public Sub CareManagerAddOns_SavedAndShownAgain()
        Dim s = CareManagerAddOns(ThisMonth)
        TelmeVikClientScreenTests.C(Of RadioButton)(s, "RadioButton2").Checked = True
        Assert.True(TelmeVikClientScreenTests.Answered(Function() s.InvokeSaveData(False)))
        Assert.True(TelmeVikClientScreenTests.C(Of RadioButton)(CareManagerAddOns(ThisMonth), "RadioButton2").Checked)
    End Sub

    ''' <summary>The add-on is saved for the month chosen on the 加減算設定 screen when 付帯サービス was last shown for that month (the screen compared that page's date and kept the month it opened with).</summary>
    <Fact>
    Public Sub CareManagerAddOns_SavedForTheChosenMonth()
        Dim s = CareManagerAddOns(ThisMonth)
        Dim lastMonth As Date = ThisMonth.AddMonths(-1)
        GetType(fc).Assembly.GetType("TelmeVik.mFirstCare_共通情報").GetField("Selected付帯サービス_基準年月日").SetValue(Nothing, lastMonth.AddDays(3))
        Dim cmb = TelmeVikClientScreenTests.C(Of ComboBox)(s, "cmb基準年月")
        cmb.SelectedItem = cmb.Items.Cast(Of _請求viewer.cComboData)().First(Function(i) CDate(i.内部キー) = lastMonth)
        TelmeVikClientScreenTests.C(Of RadioButton)(s, "RadioButton2").Checked = True
        Assert.True(TelmeVikClientScreenTests.Answered(Function() s.InvokeSaveData(False)))
        Dim v = ""
        mCashManager.GetJissekiJisyo_Inf_支援_集中減算44_中山間事業所48_事業所加算49(lastMonth, 44, v)
        Assert.Equal("2.あり", v)
    End Sub

    ''' <summary>The 加減算設定 screen's add-on columns, 居宅/予防 and the 要確認 sample carry the captions MyButton draws (the layout set Text, which it never draws, so the columns stood blank).</summary>
    <Fact>
    Public Sub CareManagerAddOns_ColumnsCaptioned()
        Dim s = CareManagerAddOns(ThisMonth)
        Dim names = {"btn居宅", "btn予防", "MyButton1", "MyButton2", "MyButton3", "MyButton4", "MyButton5", "MyButton6", "MyButton10", "MyButton7", "MyButton11", "MyButton8", "btnサンプル"}
        Assert.Equal({"居宅", "予防", "初回", "退院退所", "認知症", "独居", "中山間", "入院連携", "緊急ｶﾝﾌｧ", "小規模連携", "複合連携", "運営基準", "要確認"},
                     names.Select(Function(n) TelmeVikClientScreenTests.C(Of MyButton)(s, n)._My文字列))
    End Sub

    ''' <summary>A press on 居宅 on the 加減算設定 screen sets its list to the 居宅 clients (the layout left it a command button, which raises no _MyClicking, so it filtered nothing).</summary>
    <Fact>
    Public Sub CareManagerAddOns_居宅ButtonFilters()
        Dim s = CareManagerAddOns(ThisMonth)
        ControlsTests.Press(TelmeVikClientScreenTests.C(Of MyButton)(s, "btn居宅"))
        Assert.Equal(1, s.Option居宅予防)
    End Sub

    ''' <summary>加減算設定 at 平成28年10月 lists the own office's clients with confirmed actuals of the month as the month's 居宅介護支援 (支援費Ⅰ; 【予防】 for the 要支援 one), not 実績なし: the 居宅介護支援費 cell shows on the 要介護 rows and takes another choice, 給付管理延べ件数 and 支援費Ⅰ count them, and 初回 asks for a check only where the two months before hold no confirmed actuals (the month table defined columns named as the list's aliases, the month's units and the two earlier months' states, which came first through * and were empty).</summary>
    <Fact>
    Public Sub CareManagerAddOns_ConfirmedClientsShowTheirSupportFee()
        Using c = _fx.Open(SqlServerFixture.Db)
            For Each r In {"Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_ﾌﾘｶﾞﾅ],[名_ﾌﾘｶﾞﾅ],[性別],[生年月日],[有効フラグ]) Values ('KYS1','加算','一郎','ｶｻﾝ','ｲﾁﾛｳ','男','1936/05/06','1'),('KYS2','加算','次郎','ｶｻﾝ','ｼﾞﾛｳ','男','1937/06/07','1'),('KYS3','加算','三子','ｶｻﾝ','ﾐﾂｺ','女','1938/07/08','1')",
                           "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[PK_被保険者証],[保険者番号],[被保険者番号],[要介護状態区分等],[認定申請_状態],[認定の有効期間_開始],[認定の有効期間_終了],[表示_有効期間_開始],[表示_有効期間_終了],[支援事業者_番号1],[支援事業者_名称1_届出年月日]) Values " &
                               "('KYS1','HS1','131011','0000055501','要介護１','4.認定済（新規）','2016/04/01','2018/03/31','2016/04/01','2018/03/31','1370000043','2016/04/01')," &
                               "('KYS2','HS2','131011','0000055502','要介護３','4.認定済（新規）','2016/04/01','2018/03/31','2016/04/01','2018/03/31','1370000043','2016/04/01')," &
                               "('KYS3','HS3','131011','0000055503','要支援２','4.認定済（新規）','2016/04/01','2018/03/31','2016/04/01','2018/03/31','1370000043','2016/04/01')",
                           "Insert Into [T_実績管理_月単位情報] ([FK_利用者],[PK_実績_メイン],[実績_対象年月],[実績_状態]) Values ('KYS1','KYS1_201610','201610','確定'),('KYS2','KYS2_201610','201610','確定'),('KYS3','KYS3_201610','201610','確定'),('KYS1','KYS1_201609','201609','確定'),('KYS3','KYS3_201608','201608','確定')",
                           "Insert Into [T_実績管理_単位数管理] ([FK_利用者],[FK_メイン],[PK_単位数管理],[年月],[サービス種類コード],[訪通_当月単位数]) Values ('KYS1','KYS1_201610','KYS1_201610_1','201610','15.通所介護',814),('KYS2','KYS2_201610','KYS2_201610_1','201610','13.訪問看護',4205),('KYS3','KYS3_201610','KYS3_201610_1','201610','65.予防通所介護',708)",
                           "Update [K_管理情報] Set [利用者_基本_更新日] = GetDate()"}
                SqlServerFixture.Run(c, r)
            Next
        End Using
        Dim s = CareManagerAddOns(ThisMonth)
        Dim cmb = TelmeVikClientScreenTests.C(Of ComboBox)(s, "cmb基準年月")
        cmb.SelectedItem = cmb.Items.Cast(Of _請求viewer.cComboData)().First(Function(i) CDate(i.内部キー) = #10/1/2016#)
        Dim rows = s.表示データリスト
        Dim row = Function(key As String) rows.Single(Function(d) d.利用者キャッシュデータ.PK_Key = key)
        Dim fee = Function(key As String)
                      Dim cd As c一覧ComboData = Nothing
                      s.Display1行分(cd, row(key))
                      Return cd.表示テキスト情報.Single(Function(t) t.表示位置 = 243).表示テキスト
                  End Function
        Assert.Equal({" 支援費Ⅰ", " 支援費Ⅰ", " 【予防】"}, {fee("KYS1"), fee("KYS2"), fee("KYS3")})
        Assert.Equal({False, True, False}, {row("KYS1").居宅支援_Is初回加算_要確認, row("KYS2").居宅支援_Is初回加算_要確認, row("KYS3").居宅支援_Is初回加算_要確認})
        Dim label = Function(name As String) TelmeVikClientScreenTests.C(Of Label)(s, name).Text
        Assert.Equal({"2.5件", "2件", "0件"}, {label("Label52"), label("Label43"), label("Label44")})

        ' The rows as the list paints them: the 要介護 rows show their 居宅介護支援費 cell, and a click on the second's chooses 支援費Ⅱ.
        s.Getフォーム_クライアント().Show()
        Dim list = TelmeVikClientScreenTests.C(Of My一覧SelectListコントロール付き)(s, "My一覧SelectListコントロール付き1")
        For Each line In list.Controls.Find("MyGradSelectList1", True)(0).Controls.Find("Panel1", False)(0).Controls.OfType(Of MyButton)()
            Dim picture = line.Controls.OfType(Of PictureBox)().Single()
            Using b As New Drawing.Bitmap(picture.Width, picture.Height)
                picture.DrawToBitmap(b, New Drawing.Rectangle(0, 0, b.Width, b.Height))
            End Using
        Next
        Dim cells = DirectCast(PrintJobTests.Friendly(list, "mButton_List"), Control(,))
        Dim feeCell = Function(key As String) DirectCast(cells(rows.IndexOf(row(key)) - DirectCast(PrintJobTests.Friendly(list, "My一覧SelectList1"), My一覧SelectList)._My行頭Index, 0), MyComboButton)
        Assert.True(feeCell("KYS1").Visible AndAlso feeCell("KYS2").Visible)
        Assert.Equal("1.Ⅰ", feeCell("KYS2").Text)
        ControlsTests.Click(feeCell("KYS2"))
        Assert.Equal("2.Ⅱ", row("KYS2").居宅支援_居宅介護支援費)
        Assert.Equal({"1件", "1件"}, {label("Label43"), label("Label44")})
    End Sub

    ''' <summary>加減算設定 opened on a month without its own 居宅介護支援 row shows the 特定事業所加算 of the latest earlier 居宅介護支援 row, not the empty slots of a later 訪問介護 row (the fallback took the latest earlier row of any kind).</summary>
    <Fact>
    Public Sub CareManagerAddOns_EarlierMonthOfItsOwnKind()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [T_実績管理_月単位_加減算情報] ([事象],[対象日],[種類43_サービス計画_特定事業所加算],[種類11_訪問介護]) Values ('3.居宅介護支援','2014/01/01','2.加算（Ⅰ）',Null),('2.加算Ⅰ','2014/03/01',Null,'1');Update [K_管理情報] Set [実績事象_更新日] = GetDate()")
        End Using
        Dim s = CareManagerAddOns(ThisMonth)
        Dim cmb = TelmeVikClientScreenTests.C(Of ComboBox)(s, "cmb基準年月")
        cmb.SelectedItem = cmb.Items.Cast(Of _請求viewer.cComboData)().First(Function(i) CDate(i.内部キー) = #5/1/2014#)
        Assert.True(TelmeVikClientScreenTests.C(Of RadioButton)(s, "RadioButton4").Checked)
    End Sub

    ''' <summary>加減算設定's list of exactly 28 rows prints as one page with its footer (the full last page was queued again with the footer, printing it twice).</summary>
    <Fact>
    Public Sub CareManagerAddOns_FullPagePrintsOnce()
        Using c = _fx.Open(SqlServerFixture.Db)
            For Each r In {"Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_ﾌﾘｶﾞﾅ],[名_ﾌﾘｶﾞﾅ],[性別],[生年月日],[有効フラグ]) Values ('KYP1','印刷','一郎','ｲﾝｻﾂ','ｲﾁﾛｳ','男','1936/05/06','1')",
                           "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[PK_被保険者証],[保険者番号],[被保険者番号],[要介護状態区分等],[認定申請_状態],[認定の有効期間_開始],[認定の有効期間_終了],[表示_有効期間_開始],[表示_有効期間_終了],[支援事業者_番号1],[支援事業者_名称1_届出年月日]) Values ('KYP1','HP1','131011','0000055511','要介護１','4.認定済（新規）','2016/04/01','2018/03/31','2016/04/01','2018/03/31','1370000043','2016/04/01')",
                           "Insert Into [T_実績管理_月単位情報] ([FK_利用者],[PK_実績_メイン],[実績_対象年月],[実績_状態]) Values ('KYP1','KYP1_201702','201702','確定')",
                           "Update [K_管理情報] Set [利用者_基本_更新日] = GetDate()"}
                SqlServerFixture.Run(c, r)
            Next
        End Using
        Dim s = CareManagerAddOns(ThisMonth)
        Dim cmb = TelmeVikClientScreenTests.C(Of ComboBox)(s, "cmb基準年月")
        cmb.SelectedItem = cmb.Items.Cast(Of _請求viewer.cComboData)().First(Function(i) CDate(i.内部キー) = #2/1/2017#)
        s.表示データリスト = Enumerable.Repeat(s.表示データリスト.First(), 28).ToList()
        Dim pages = PrintedPages(AddressOf s.InvokePrintData)
        Assert.Equal(1, pages.Count)
        Assert.Contains(pages(0), Function(cell) cell.Text1 IsNot Nothing AndAlso cell.Text1.StartsWith("表示件数：28件"))
    End Sub

    ''' <summary>加算設定 (V5) month by client: a list of exactly 30 clients prints as one page with its footer (the full last page was queued again with the footer, printing it twice).</summary>
    <Fact>
    Public Sub AddOnsMonthByClient_FullPagePrintsOnce()
        Dim s = DailyWorkTests.Started(Of c実績管理_サービス提供_V5_加算設定と表示)()
        GetType(fc).Assembly.GetType("TelmeVik.Run").GetField("PageNo").SetValue(Nothing, 3)
        s.表示データリスト = Enumerable.Range(0, 30).Select(Function(n) New c一覧表示_データクラス With {.利用者キャッシュデータ = New cCashRiyosya, .Dic一行分の月間スケジュール = New Dictionary(Of String, c月間DB_データ)}).ToList()
        Dim pages = PrintedPages(AddressOf s.InvokePrintData)
        Assert.Equal(1, pages.Count)
        Assert.Contains(pages(0), Function(cell) cell.Text1 = "上段：延べ")
    End Sub

    ''' <summary>The pages a print queues, read when its preview opens (the preview is then closed).</summary>
    Private Shared Function PrintedPages(print As Func(Of Boolean)) As List(Of List(Of c印刷_Cell))
        Dim pages As List(Of List(Of c印刷_Cell)) = Nothing
        Using t As New Timer With {.Interval = 300}
            AddHandler t.Tick, Sub() Application.OpenForms.OfType(Of _請求viewer.d印刷プレビュー)().ToList().ForEach(Sub(f)
                                                                                                               pages = m印刷処理.PrintDataListOfList.ToList()
                                                                                                               f.Close()
                                                                                                           End Sub)
            t.Start()
            print()
        End Using
        Return pages
    End Function

    ''' <summary>The month the screen opens with.</summary>
    Private Shared ReadOnly ThisMonth As Date = New Date(Today.Year, Today.Month, 1)

    ''' <summary>The 加減算設定 screen in care-manager mode with the own care office J43 (as 自社情報 registers it), opened on the month.</summary>
    Private Function CareManagerAddOns(month As Date) As c実績管理_居宅介護支援_New加算設定と表示
        Using c = _fx.Open(SqlServerFixture.Db)
            If SqlServerFixture.Rows(c, "Select * From [M_登録情報_自社]").Rows.Count = 0 Then SqlServerFixture.Run(c, "Insert Into [M_登録情報_自社] ([自己_PK_事業所_43]) Values ('J43')")
            SqlServerFixture.Run(c, "Update [M_登録情報_自社] Set [自己_PK_事業所_43] = 'J43';Update [K_管理情報] Set [自社情報_更新日] = GetDate()")
        End Using
        fc.Is居宅支援モード = True
        fc.Is体験版モード = True ' as the trial the program starts in here: the own offices of every kind count
        ' The cache reload reads the month's add-on rows back (a missing column ends in a message).
        TelmeVikClientScreenTests.Answered(Function()
                                               mCashManager.ReloadCashData(True)
                                               Return True
                                           End Function)
        mCashManager.Set認証適用後の自社のFK_サービス提供事業所List(Nothing)
        GetType(fc).Assembly.GetType("TelmeVik.mFirstCare_共通情報").GetField("Selected実績一覧用_基準年月日").SetValue(Nothing, month)
        Return DailyWorkTests.Started(Of c実績管理_居宅介護支援_New加算設定と表示)()
    End Function

    ''' <summary>加減算詳細表示 opened for a day of the month-by-date list shows that day's month (only the per-client data was read, so the dialog ended in a null reference).</summary>
    <Fact>
    Public Sub AddOnDetail_OpensForADay()
        Using d As New d加減算_詳細表示 With {.加減算情報_日付別 = New c実績管理_サービス提供_加算設定と表示.c一覧_実績_加減算_月別表示_日付毎用 With {.サービス年月日 = #12/3/2026#}}
            GetType(d加減算_詳細表示).GetMethod("d付帯サービス詳細表示_Load", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d, {d, EventArgs.Empty})
            Assert.Equal(fc.d日付関係.和暦YM(#12/1/2026#, False) & "分", d.Controls.Find("lbl対象年月", True)(0).Text)
        End Using
    End Sub

    ''' <summary>加減算設定 (V5) by client: a month's training records are those of the days the client's service was closed (〆), not every day of the month.</summary>
    <Fact>
    Public Sub AddOnsByClient_TrainingRecordsOfClosedDaysOnly()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [T_日常業務_サービス開始終了記録] ([FK_利用者],[対象年月日],[記録区分]) Values ('KYK73','2026/11/03','6.〆')")
            SqlServerFixture.Run(c, "Insert Into [T_日常業務_機能訓練記録01_基本] ([FK_利用者],[PK_機能訓練記録_基本],[対象年月日]) Values ('KYK73',7301,'2026/11/03'),('KYK73',7302,'2026/11/10')")
        End Using
        Dim t = GetType(c実績管理_サービス提供_V5_加算設定と表示)
        Dim oneMonth = [Enum].ToObject(t.GetNestedType("en記録読込みオプション", Reflection.BindingFlags.NonPublic), 1)
        Dim records = DirectCast(t.GetMethod("f_make訓練記録リストByサービス〆記録の日付に限定", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(New c実績管理_サービス提供_V5_加算設定と表示, {oneMonth, "KYK73", #11/1/2026#}), List(Of cデータ_機能訓練記録01_基本))
        Assert.Equal({#11/3/2026#}, records.Select(Function(r) r.対象年月日))
    End Sub

    ''' <summary>居宅介護支援費の自動計算 warns of staff without weekly hours when as many are set as unset (one of each hid 【未設定者あり】).</summary>
    <Fact>
    Public Sub SupportFeeAutoCalc_WarnsOfStaffWithoutHours()
        dlg_居宅介護支援_支援費自動計算.職員_設定済み_人数 = 1
        dlg_居宅介護支援_支援費自動計算.職員_未設定_人数 = 1
        Using d As New dlg_居宅介護支援_支援費自動計算
            d.Show()
            Assert.True(d.Controls.Find("lbl未設定者あり", True)(0).Visible)
        End Using
    End Sub
End Class
