''' <summary>008's print jobs of the provider plans, the masters and the actuals list's 提供票 FAX send, as their screens and buttons start them: the dialog's OK, then the pages of the preview hold the client's data.</summary>
<Xunit.Collection("008 database")>
Public Class PrintJobTestsB
    Implements Xunit.IClassFixture(Of FaxServiceFixture)
    Private ReadOnly _fx As TelmeVikDbFixture
    Private Shared _seeded As Boolean

    Public Sub New(fx As TelmeVikDbFixture, fax As FaxServiceFixture)
        _fx = fx
        If _seeded Then Return
        _seeded = True
        ' The provider's own offices as 自社情報 registers them (the plans print the office's name), the defaults row, a client per test.
        Using c = _fx.Open(SqlServerFixture.Db)
            If SqlServerFixture.Rows(c, "Select * From [M_初期値情報]").Rows.Count = 0 Then SqlServerFixture.Run(c, "Insert Into [M_初期値情報] ([レコード作成情報]) Values (GetDate())")
            For Each k In {12, 15, 31}
                SqlServerFixture.Run(c, String.Format("Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称],[地域区分],[有効フラグ],[種類12_訪問入浴],[詳細_訪問入浴_特別地域]) Values ('J{0}','13700000{0}','自社事業所{0}','1級地','1','1','1.なし')", k))
            Next
            SqlServerFixture.Run(c, "Update [M_登録情報_サービス事業者] Set [FAX] = '03-1111-2222', [FAX送信対象フラグ] = '1' Where [PK_サービス事業者] = 'J43'")
            SqlServerFixture.Run(c, "Insert Into [M_登録情報_自社] ([自己_PK_事業所_12],[自己_PK_事業所_15],[自己_PK_事業所_31]) Values ('J12','J15','J31')")
            For Each k In {"KYB1", "KYB2", "KYB3", "KYB4", "KYB5", "KYB6", "KYB7"}
                SqlServerFixture.Run(c, "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_ﾌﾘｶﾞﾅ],[名_ﾌﾘｶﾞﾅ],[性別],[生年月日],[有効フラグ]) Values ('" & k & "','印刷','" & k & "','ｲﾝｻﾂ','ﾀﾛｳ','男','1938/07/08','1')")
            Next
            SqlServerFixture.Run(c, "Update [K_管理情報] Set [サービス事業所情報_更新日] = GetDate(), [利用者_基本_更新日] = GetDate(), [自社情報_更新日] = GetDate()")
        End Using
        TelmeVik.fc.Isサービス提供モード = True
        TelmeVik.fc.Is体験版モード = True
        TelmeVik.mCashManager.ReloadCashData(True)
        TelmeVik.mCashManager.Set認証適用後の自社のFK_サービス提供事業所List(Nothing)
    End Sub

    ''' <summary>Runs a print as the user does: ticks the named boxes and presses OK on each print dialog (after the click, as a button does), takes the text of the preview's pages, presses its FAX button where it has one, OK on the fax dialog, and closes the send history; a message box fails the test.</summary>
    Friend Shared Function Preview(start As Action, ParamArray checks As String()) As List(Of String)
        Dim texts = PreviewWithMessages(start, checks)
        Xunit.Assert.DoesNotContain(texts, Function(s) s.StartsWith("MsgBox"))
        Return texts
    End Function

    ''' <summary>Preview, with each message box's text among the texts ("MsgBox " and its text) instead of failing the test.</summary>
    Friend Shared Function PreviewWithMessages(start As Action, ParamArray checks As String()) As List(Of String)
        Dim texts As New List(Of String), done As New HashSet(Of Form)
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso Not done.Contains(x)).ToList()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       texts.Add("MsgBox " & CStr(PrintJobTests.Friendly(f, "msgbox_text"))) : f.Close()
                                       done.Where(Function(d) TypeOf d Is TelmeVik.AbstractDlg印刷_ダイアログ AndAlso d.Visible).ToList().ForEach(Sub(d) d.Close())
                                   ElseIf TypeOf f Is TelmeVik.AbstractDlg印刷_ダイアログ OrElse TypeOf f Is TelmeVik.dlg利用提供票_FAX送信対象 Then
                                       done.Add(f)
                                       For Each c In checks
                                           CType(PrintJobTests.Friendly(f, c), CheckBox).Checked = True
                                       Next
                                       Dim ok = CType(If(TypeOf f Is TelmeVik.dlg利用提供票_FAX送信対象, PrintJobTests.Friendly(f, "OK_Button"), PrintJobTests.Friendly(f, "btnOK")), Button)
                                       f.BeginInvoke(New Action(AddressOf ok.PerformClick))
                                   ElseIf TypeOf f Is BelriTix.d印刷プレビュー_base Then
                                       done.Add(f)
                                       Dim p = CType(f, BelriTix.d印刷プレビュー_base), doc = CType(PrintJobTests.Friendly(f, "Viewer"), DataDynamics.ActiveReports.Viewer.Viewer).Document
                                       texts.AddRange(doc.Pages.Cast(Of DataDynamics.ActiveReports.Document.Page).SelectMany(Function(pg) pg.Items).Where(Function(i) i.Text <> "").Select(Function(i) i.Text))
                                       If p.FAX送信Enabled Then
                                           f.BeginInvoke(Sub()
                                                             p.SendFax(doc)
                                                             f.Close()
                                                         End Sub)
                                       Else
                                           f.Close()
                                       End If
                                   ElseIf TypeOf f Is _請求viewer.d印刷プレビュー Then
                                       texts.AddRange(TelmeVik.m印刷処理.PrintDataListOfList.SelectMany(Function(pg) pg).Select(Function(c) c.Text1).Where(Function(s) s <> ""))
                                       f.Close()
                                   ElseIf TypeOf f Is TelmeVik.dlgFAX送信履歴 Then
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        start()
        t.Stop()
        Return texts
    End Function

    ''' <summary>The screen opened on the client, as a click in the client list does.</summary>
    Private Shared Function Open(Of T As {TelmeVik.c画面_基本, New})(key As String) As T
        CarePlanTests.SelectClient(key)
        Open = New T
        Open.クライアントForm_Myプログラム開始()
        CarePlanTests.SelectClient(key)
        Open.カテゴリ別共通リスト_Click(key)
    End Function

    ''' <summary>A provider plan (day service), a home medical-care plan and a physician's opinion, each new (新規), saved and printed from its screen: the pages hold the document, the client and, for the plan, the own office.</summary>
    <Xunit.Theory>
    <Xunit.InlineData("KYB1", GetType(TelmeVik.c提供サービス計画書_基本情報_通所介護計画書), "通所介護計画書", "事業者名称：自社事業所15")>
    <Xunit.InlineData("KYB2", GetType(TelmeVik.c療養管理_在宅医療計画書), "在宅医療計画書（訪問診療同意書）", "")>
    <Xunit.InlineData("KYB3", GetType(TelmeVik.c主治医意見書), "主治医意見書", "")>
    Public Sub ProviderPlan_PagesHoldTheClientsDocument(key As String, screen As Type, title As String, office As String)
        Dim s = NewSaved(screen, key)
        ' The provider plan prints the plans its list holds: the screen opened again lists the saved one.
        If TypeOf s Is TelmeVik.Abstract画面_提供サービス計画書_基本情報 Then s = NewSaved(screen, key, False)
        Dim texts = Preview(Sub() s.InvokePrintData())
        Xunit.Assert.Contains(title, texts)
        Xunit.Assert.Contains(texts, Function(x) x.Contains("印刷 " & key))
        If office <> "" Then Xunit.Assert.Contains(office, texts)
    End Sub

    ''' <summary>The screen opened on the client with a new document (新規, dated today) saved, or only opened.</summary>
    Private Shared Function NewSaved(screen As Type, key As String, Optional save As Boolean = True) As TelmeVik.Abstract画面_基本_計画書関連
        Dim s = CType(GetType(PrintJobTestsB).GetMethod("Open", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).MakeGenericMethod(screen).Invoke(Nothing, {key}), TelmeVik.Abstract画面_基本_計画書関連)
        If Not save Then Return s
        s.InvokeClearData()
        s.Invoke新規作成時DataSet(Date.Today, Nothing, "", Nothing)
        s.InvokeData2Screen()
        Xunit.Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(True))
        Return s
    End Function

    ''' <summary>The actuals list's 提供票FAX送信 (provider mode) after its month dialog: the month's 提供票（実績報告） in the FAX preview, its FAX button, OK in the send dialog: the care-plan office J43 receives the client's pages with a cover sheet through the fax stand-in. (The button shows only outside the trial, as the licence says; its job runs here as the button runs it.)</summary>
    <Xunit.Fact>
    Public Sub ProvisionSlipFax_CarePlanOfficeReceivesTheClientsPages()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[PK_被保険者証],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了],[表示_有効期間_開始],[表示_有効期間_終了],[支援事業者_番号1],[支援事業者_名称1_届出年月日]) Values ('KYB4','HB4','131011','0000054321','要介護１','2024/04/01','2027/03/31','2024/04/01','2027/03/31','1370000043','2024/04/01')")
            SqlServerFixture.Run(c, "Insert Into [T_実績管理_月単位情報] ([FK_利用者],[PK_実績_メイン],[実績_対象年月],[実績_状態]) Values ('KYB4','MB4','202405','確定')")
            For Each d In {2, 9}
                SqlServerFixture.Run(c, String.Format("Insert Into [T_実績管理_居宅_月間] ([FK_利用者],[FK_実績_メイン],[PK_実績_居宅月間],[FK_サービス事業所],[対象_サービス種類],[対象_サービスコード],[対象_サービスコード名称],[サービス開始日時],[サービス終了日時]) Values ('KYB4','MB4','MB4_{0}','J12','12','1111','訪問入浴','2024/05/{0} 10:00','2024/05/{0} 11:00')", d))
            Next
            SqlServerFixture.Run(c, "Update [K_管理情報] Set [利用者_基本_更新日] = GetDate()")
        End Using
        TelmeVik.mCashManager.ReloadCashData(True)
        Dim settings = CType(GetType(TelmeVik.fc).Assembly.GetType("TelmeVik.My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
        TelmeVik.PropDB.FC_クラウドコード1 = "12" ' the office's cloud ID, which the fax subject carries
        TelmeVik.PropDB.FC_クラウドコード2 = "345"
        settings("FcFaxProvider_faximoAPIFS_UserId") = "officeB"
        settings("FcFaxProvider_faximoAPIFS_Password") = FcFaxProvider.FaxCryptoProvider.Encrypt("secret")
        TelmeVik.c印刷_利用提供票_別表.一括印刷_対象年月_YMD = #5/1/2024#
        TelmeVik.c印刷_利用提供票_別表.送信票出力 = True
        TelmeVik.m印刷処理.PrintDataListOfList = New List(Of List(Of TelmeVik.c印刷_Cell))
        Dim pages As TelmeVik.PairList(Of TelmeVik.c請求_利用者情報, Integer()) = Nothing
        Dim dlg As New TelmeVik.d印刷中
        Call New TelmeVik.c印刷_提供票_実績報告().Exec提供票_実績報告印刷(dlg, dlg.lblMsg, dlg.pbar進行状況, pages)
        Dim texts = Preview(Sub() Call New TelmeVik.c提供票印刷送信().Print実績報告(pages, True))
        Xunit.Assert.Contains(texts, Function(t) t.Contains("0000054321"))
        Dim sent = New FcFaxProvider.FaximoProvider("officeB", "secret").GetSendList(New FcFaxProvider.FaxGetSendListParameter With {.SendDateTo = Date.Now, .FaxNumber = "0311112222"}).Items.Single()
        Xunit.Assert.Equal(pages.Single().Value.Length + 1, sent.PageCount)
    End Sub
    ''' <summary>The daily-work report/contact list (the 日常業務 prints, on reports): the dialog opens on the own offices and the day; the pages hold the day's entry with its client, not the day before's.</summary>
    <Xunit.Fact>
    Public Sub DailyReportList_PagesHoldTheDaysEntry()
        Dim rows As New List(Of TelmeVik.c記録系_基本) From {
            New TelmeVik.c記録系_基本 With {.FK_利用者 = "KYB1", .年月日 = Date.Today, .分類 = "連絡", .内容 = "家族から電話があった"},
            New TelmeVik.c記録系_基本 With {.FK_利用者 = "KYB1", .年月日 = Date.Today.AddDays(-1), .分類 = "報告", .内容 = "前日の記録"}}
        Dim texts = Preview(Sub() Call New TelmeVik.c印刷_日常業務_報告連絡管理(Nothing, rows).DoPrint())
        Xunit.Assert.Contains(texts, Function(t) t.Contains("家族から電話があった"))
        Xunit.Assert.Contains(texts, Function(t) t.Contains("印刷 KYB1"))
        Xunit.Assert.DoesNotContain(texts, Function(t) t.Contains("前日の記録"))
    End Sub

    ''' <summary>A visiting-nursing instruction saved from its screen for a new client with its basic information, holding the condition typed when one is given.</summary>
    Private Shared Function SavedInstruction(key As String, Optional condition As String = Nothing) As TelmeVik.c提供サービス計画書_訪問看護指示書
        NewSaved(GetType(TelmeVik.c提供サービス計画書_基本情報_訪問看護), key)
        Dim s = Open(Of TelmeVik.c提供サービス計画書_訪問看護指示書)(key)
        s.InvokeClearData()
        s.NewDate = Date.Today
        s.pBase基本情報 = TelmeVik.cデータ_基本.MakeList(Of TelmeVik.cデータ_提供サービス計画書_基本)("T_サービス計画_提供_基本情報", "[FK_利用者] = '" & key & "'", "", "")(0)
        s.InvokeData2Screen()
        If condition IsNot Nothing Then CarePlanTests.C(Of Control)(s, "Ttxt3病状治療状態").Text = condition
        Xunit.Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(True))
        Return s
    End Function

    ''' <summary>The visiting-nursing instruction printed from its screen after a save: its page holds the condition typed on the screen (the print read a field nothing sets).</summary>
    <Xunit.Fact>
    Public Sub NursingInstruction_PageHoldsTheCondition()
        Dim s = SavedInstruction("KYB5", "病状は安定している")
        Xunit.Assert.Contains(Preview(Sub() s.InvokePrintData()), Function(t) t.Contains("病状は安定している"))
    End Sub

    ''' <summary>The visiting-nursing instruction printed with the plan box ticked too: the plan saved under it prints as well (the plans were filtered by an instruction key list never built).</summary>
    <Xunit.Fact>
    Public Sub NursingInstruction_PrintsWithThePlanBoxTicked()
        Dim s = SavedInstruction("KYB6")
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [T_サービス計画_提供_訪問看護計画書] ([FK_利用者],[PK_計画書基準],[FK_指示書基準],[計画書番号Renew],[看護リハ目標]) Select 'KYB6', 96, [PK_指示書基準], 1, '自宅で入浴できる' From [T_サービス計画_提供_訪問看護指示書] Where [FK_利用者] = 'KYB6'")
        End Using
        Xunit.Assert.Contains(Preview(Sub() s.InvokePrintData(), "chk計画書"), Function(t) t.Contains("自宅で入浴できる"))
    End Sub

    ''' <summary>The visiting-nursing instruction printed with the plan box ticked, its plan's problem list too long to print: the plan is refused with a message and the instruction's page, queued before it, still prints (the refused plan cleared the whole print list).</summary>
    <Xunit.Fact>
    Public Sub NursingInstruction_PrintsWhenItsPlanIsRefused()
        Dim s = SavedInstruction("KYB7", "病状は落ち着いている")
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [T_サービス計画_提供_訪問看護計画書] ([FK_利用者],[PK_計画書基準],[FK_指示書基準],[計画書番号Renew]) Select 'KYB7', 97, [PK_指示書基準], 1 From [T_サービス計画_提供_訪問看護指示書] Where [FK_利用者] = 'KYB7'")
            For i = 1 To 10
                SqlServerFixture.Run(c, String.Format("Insert Into [T_サービス計画_提供_訪問看護計画書_問題点解決策] ([FK_利用者],[FK_計画書基準],[PK_問題点解決策],[問題点]) Values ('KYB7', 97, {0}, '{1}')", i, New String("痛"c, 120)))
            Next
        End Using
        Dim texts = PreviewWithMessages(Sub() s.InvokePrintData(), "chk計画書")
        Xunit.Assert.Contains(texts, Function(t) t.StartsWith("MsgBox 行数が多すぎる"))
        Xunit.Assert.Contains(texts, Function(t) t.Contains("病状は落ち着いている"))
    End Sub

    ''' <summary>The FAX contact sheet printed from its screen's row: the page holds the sheet's recipient, subject and text.</summary>
    <Xunit.Fact>
    Public Sub FaxSheet_PageHoldsTheSheet()
        Dim d As New TelmeVik.c記録系_基本 With {.年月日 = Date.Today, .送信先 = "送信先テスト", .表題 = "件名テスト", .内容 = "本文テスト"}
        Dim texts = Preview(Sub() Call New TelmeVik.c印刷_日常業務_FAX連絡票(Nothing, d).DoPrint())
        Xunit.Assert.Contains(texts, Function(t) t.Contains("件名テスト"))
        Xunit.Assert.Contains(texts, Function(t) t.Contains("本文テスト"))
    End Sub

    ''' <summary>The complaint sheet printed from its screen: the page holds the complainant's and the client's names typed on the screen (their boxes were not bound to the columns).</summary>
    <Xunit.Fact>
    Public Sub ComplaintSheet_PageHoldsTheNames()
        Dim s As New TelmeVik.cV4_日常業務_苦情処理
        TelmeVikClientScreenTests.Answered(Function()
                                               s.クライアントForm_Myプログラム開始()
                                               s.InvokeClearData()
                                               s.InvokeData2Screen()
                                               Return True
                                           End Function)
        CarePlanTests.C(Of TextBox)(s, "txt相談者氏名").Text = "申立花子"
        CarePlanTests.C(Of TextBox)(s, "txt本人氏名").Text = "本人太郎"
        Xunit.Assert.True(s.InvokeScreen2Data())
        Dim texts = Preview(Sub() s.InvokePrintData())
        Xunit.Assert.Contains(texts, Function(t) t.Contains("申立花子"))
        Xunit.Assert.Contains(texts, Function(t) t.Contains("本人太郎"))
    End Sub

    ''' <summary>The welfare-equipment plan's 利用計画 (H26) is one page holding the plan: its group header of no height put nothing on a page, but was counted as content, so the detail's page break left a blank page before it.</summary>
    <Xunit.Fact>
    Public Sub WelfareEquipmentUsePlan_OnePageHoldingThePlan()
        CarePlanTests.SelectClient("KYB3")
        Dim plan As New TelmeVik.cデータ_サービス計画_提供サービス計画書_福祉用具 With {.留意点 = "段差に注意する", .作成日 = Date.Today}
        Dim rpt As New TelmeVik.rptサービス計画_提供サービス計画書_福祉用具_利用計画_H26(plan, New TelmeVik.cデータ_サービス計画_提供サービス計画書_福祉用具_印刷オプション(False, False, False, ""))
        rpt.PageSettings.Margins.Top = 0.0F   ' as the plan's print sets them
        rpt.PageSettings.Margins.Bottom = 0.28F
        rpt.Run()
        Xunit.Assert.Equal(1, rpt.Document.Pages.Count)
        Xunit.Assert.Contains(rpt.Document.Pages(0).Items, Function(i) i.Text = "段差に注意する")
    End Sub

    ''' <summary>The visiting-nursing plan's header for the client's window envelope with the personal-data suppression on: the client's name is masked like the postcode and address (it printed in full).</summary>
    <Xunit.Fact>
    Public Sub NursingPlanEnvelope_NameMaskedWhenSuppressed()
        Dim cells As New List(Of TelmeVik.c印刷_Cell), d As New TelmeVik.cデータ_提供サービス計画書_基本情報_訪問看護
        d.ClearData() : d.FK_利用者 = "KYB1" ' as a record read from the table
        TelmeVik.fc.IniFc.PutString("印刷オプション", "個人情報印刷抑止_計画書_アセスメント等", "1") ' 一部虫食い, as the print dialog writes it
        Try
            d.PrintKeikakusyoHeader(1820, TelmeVik.cデータ_提供サービス計画書_基本情報_訪問看護.en訪問看護帳票.計画書_通常, cells, 0, TelmeVik.en介護計画書印刷部分.訪問看護)
        Finally
            TelmeVik.fc.IniFc.PutString("印刷オプション", "個人情報印刷抑止_計画書_アセスメント等", "")
        End Try
        Xunit.Assert.DoesNotContain(cells, Function(c) ("" & c.Text1).Contains("KYB1"))
    End Sub

    ''' <summary>The visiting-nursing header of the drip-infusion instruction is titled as that instruction (it took the 利用者状況記録 title).</summary>
    <Xunit.Fact>
    Public Sub DripInstructionHeader_HasItsTitle()
        Dim cells As New List(Of TelmeVik.c印刷_Cell), d As New TelmeVik.cデータ_提供サービス計画書_基本情報_訪問看護 With {.FK_利用者 = "KYB1"}
        d.PrintKeikakusyoHeader(1820, TelmeVik.cデータ_提供サービス計画書_基本情報_訪問看護.en訪問看護帳票.指示書_点滴, cells, 0)
        Xunit.Assert.Equal("在宅患者訪問点滴注射指示書", cells(0).Text1)
    End Sub
End Class
