' 008's billing screens behind the calculation: the history row of a run, the benefit-management file the merge
' dialog reads back, and the receivables record the client invoice hands over (same fixture as BillingTests).
<Xunit.Collection("viewer ini")>
Public Class BillingScreenTests
    Implements Xunit.IClassFixture(Of BillingFixture)

    Private ReadOnly _fx As BillingFixture

    Public Sub New(fx As BillingFixture)
        _fx = fx
    End Sub

    ''' <summary>A history row written as the claim screen's make請求履歴 writes it is read back whole, as the history list reads it.</summary>
    <Xunit.Fact>
    Public Sub HistoryRowOfTheCalculationIsReadBack()
        Dim a = TelmeVik.fc.AdoObj_Upd
        a.GetRs_Update("T_請求管理_請求履歴一覧", "[更新キー] Is Null")
        Dim h As New TelmeVik.cデータ_請求履歴 With {.該当者数 = 1, .請求対象年月 = #11/1/2026#, .請求先 = "国保連", .内容 = "給付管理票", .事業所番号 = "1370000043", .メモ = "山田 花子"}
        Xunit.Assert.True(h.SaveData_Ado(a, True))

        Dim r = TelmeVik.fc.AdoObj_Seq
        r.GetRs_SelectAll("T_請求管理_請求履歴一覧", "[更新キー] = '" & h.更新キー & "'", "")
        Dim back As New TelmeVik.cデータ_請求履歴
        back.LoadData_Ado(r)
        Xunit.Assert.Equal({"2026/11/01", "国保連", "給付管理票", "1370000043", "1", "山田 花子"},
                           {back.請求対象年月.ToString("yyyy/MM/dd"), back.請求先, back.内容, back.事業所番号, CStr(back.該当者数), back.メモ})
    End Sub

    ''' <summary>
    ''' The month's benefit-management file (K…csv) of the care-management office, as the claim run writes it, is
    ''' found by the merge dialog's "*.CSV" and read by it line by line: office, and the month 令和6年5月.
    ''' </summary>
    <Xunit.Fact>
    Public Sub BenefitManagementFileIsReadByTheMergeDialog()
        _fx.Sql("Delete From [T_実績管理_居宅_月間]", "Delete From [T_実績管理_月単位情報]", "Delete From [T_請求管理_請求手順_定義]", "Delete From [T_請求管理_請求手順_利用者別]",
                "Insert Into [T_実績管理_月単位情報] ([FK_利用者],[PK_実績_メイン],[実績_対象年月],[実績_状態]) Values ('R1','M1','202405','確定')",
                "Insert Into [T_請求管理_請求手順_定義] ([作成番号],[対象年月]) Values ('1','202405')",
                "Insert Into [T_請求管理_請求手順_利用者別] ([作成番号],[FK_利用者],[氏名],[保険者番号],[被保険者番号],[請求区分_様式１１_タイプ],[請求区分_様式２_区分],[請求区分_様式７_区分]) Values ('1','R1','山田 花子','131011','0000012345','1.新規','1','1')",
                "Insert Into [T_実績管理_居宅_月間] ([FK_利用者],[FK_実績_メイン],[PK_実績_居宅月間],[FK_サービス事業所],[対象_サービス種類],[対象_サービスコード],[対象_サービスコード名称],[サービス開始日時],[サービス終了日時]) Values ('R1','M1','V2','J12','12','1111','訪問入浴','2024/05/02 10:00','2024/05/02 11:00')")
        Dim dir = IO.Path.Combine(_fx.OutDir, "merge")
        If IO.Directory.Exists(dir) Then IO.Directory.Delete(dir, True)
        IO.Directory.CreateDirectory(dir)
        Call New TelmeVik.国保連請求CSVCreator().execute(False, dir, #6/10/2024#, False)

        Dim files = TelmeVik.fc.fファイル関係.ファイル名の全取得(IO.Path.Combine(dir, "J13700000430"), "K*.CSV")
        Xunit.Assert.Equal(2, files.Length)
        Dim args() As Object = {files(1), TelmeVik.d給付管理票の結合1.en給付管理データ_作成年月指定.四月以降が対象, "", New List(Of String), ""}
        Using d As New TelmeVik.d給付管理票の結合1
            GetType(TelmeVik.d給付管理票の結合1).GetMethod("get給付管理情報", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d, args)
        End Using
        Xunit.Assert.Equal("", args(4))
        Xunit.Assert.Equal("1370000043", args(2))
        Xunit.Assert.Equal({"令和06年05月分"}, DirectCast(args(3), List(Of String)))
    End Sub

    ''' <summary>
    ''' The 包括 run (as 包括支援請求 calculates it): a 要支援 client of the own 介護予防支援 centre with two preventive
    ''' bathing visits gets the centre's fee (様式第七の二: 462111, 1970 units) and the benefit management of kind 62
    ''' (1708 units) in the centre's folder; the 要介護 client R1 stays out.
    ''' </summary>
    <Xunit.Fact>
    Public Sub CommunityCentreClaimOfAPreventiveClient()
        _fx.Sql("Delete From [T_実績管理_居宅_月間]", "Delete From [T_実績管理_月単位情報]", "Delete From [T_請求管理_請求手順_定義]", "Delete From [T_請求管理_請求手順_利用者別]",
                "Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称],[地域区分],[有効フラグ],[種類62_介護予防訪問入浴],[詳細_介護予防訪問入浴_特別地域]) Values ('1370000062_1','1370000062','予防入浴','1級地','1','1','1.なし')",
                "Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称],[地域区分],[有効フラグ],[種類46_介護予防支援]) Values ('1370000046_1','1370000046','包括センター','1級地','1','1')",
                "Update [M_登録情報_自社] Set [自己_PK_事業所_46] = '1370000046_1'",
                "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[性別],[生年月日],[有効フラグ]) Values ('R2','川田','春子','女','1941/03/04','1')",
                "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[PK_被保険者証],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了],[表示_有効期間_開始],[表示_有効期間_終了],[支援事業者_番号1],[支援事業者_名称1_届出年月日]) Values ('R2','HK2','131011','0000054321','要支援１','2024/04/01','2027/03/31','2024/04/01','2027/03/31','1370000046','2024/04/01')",
                "Insert Into [T_実績管理_月単位情報] ([FK_利用者],[PK_実績_メイン],[実績_対象年月],[実績_状態]) Values ('R2','M2','202405','確定')",
                "Insert Into [T_請求管理_請求手順_定義] ([作成番号],[対象年月]) Values ('1','202405')",
                "Insert Into [T_請求管理_請求手順_利用者別] ([作成番号],[FK_利用者],[氏名],[保険者番号],[被保険者番号],[要介護度],[請求区分_様式１１_タイプ],[請求区分_様式７_区分]) Values ('1','R2','川田 春子','131011','0000054321','要支援１','新規','1')",
                "Insert Into [T_請求管理_請求手順_利用者別] ([作成番号],[FK_利用者],[氏名],[保険者番号],[被保険者番号],[請求区分_様式１１_タイプ],[請求区分_様式７_区分]) Values ('1','R1','山田 花子','131011','0000012345','新規','1')")
        For Each d In {"08", "22"}
            _fx.Sql("Insert Into [T_実績管理_居宅_月間] ([FK_利用者],[FK_実績_メイン],[PK_実績_居宅月間],[FK_サービス事業所],[対象_サービス種類],[対象_サービスコード],[対象_サービスコード名称],[サービス開始日時],[サービス終了日時]) Values ('R2','M2','Y" & d & "','1370000062_1','62','1111','予防訪問入浴','2024/05/" & d & " 09:00','2024/05/" & d & " 10:00')")
        Next
        _fx.Reload()
        Dim dir = IO.Path.Combine(_fx.OutDir, "houkatsu")
        If IO.Directory.Exists(dir) Then IO.Directory.Delete(dir, True)
        IO.Directory.CreateDirectory(dir)
        Call New TelmeVik.国保連請求CSVCreator().execute(True, dir, #6/10/2024#, False)

        Dim read = Function(f As String) IO.File.ReadAllLines(IO.Path.Combine(dir, "J13700000460", f), Text.Encoding.GetEncoding(932))
        Dim h = read("H0605_00.csv"), k = read("K0605_00.csv")
        Xunit.Assert.Contains(h, Function(l) l.Contains("""0000054321""") AndAlso l.Contains("""462111"",""1970"""))
        Xunit.Assert.Contains(k, Function(l) l.Contains("""0000054321""") AndAlso l.Contains("""1370000062"","""",""62"",""001708"""))
        Xunit.Assert.DoesNotContain(h.Concat(k), Function(l) l.Contains("0000012345"))
    End Sub

    ''' <summary>The receivable of a client's invoice (its insured share) is saved with the month's records and read back.</summary>
    <Xunit.Fact>
    Public Sub ReceivableOfTheInvoiceIsSavedAndReadBack()
        _fx.Sql("Delete From [T_請求管理_売掛入金管理]")
        Dim item As New TelmeVik.cV4_データ_売掛入金
        item.Set初期設定(TelmeVik.mCashManager.Get利用者情報("R1"), "131011", "0000012345", 202611, #12/15/2026#, 0, 4223, 0)
        item.Is新規作成 = True
        Xunit.Assert.True(TelmeVik.cV4_データ_売掛入金.Saveリスト内の全売掛入金データ保存_さらに保存直前に再計算あり(New List(Of TelmeVik.cV4_データ_売掛入金) From {item}, ""))

        Dim back = TelmeVik.cV4_データ_売掛入金.Load全データ読込みと再計算による更新あり().Single()
        Xunit.Assert.Equal({"R1", "202611", "4223", "4223", "2026/12/15"},
                           {back.FK_利用者, CStr(back.対象年月), CStr(back.当月請求金額_保険内), CStr(back.合計_当月請求金額), back.請求年月日.ToString("yyyy/MM/dd")})
    End Sub

    ''' <summary>The benefit-limit dialog opened on a service with no limit stored and closed with OK unchanged hands back no self-pay units, as an emptied field does.</summary>
    <Xunit.Fact>
    Public Sub ServiceWithoutALimitKeepsNoSelfPayUnits()
        Using d As New TelmeVik.dlg制限給付値の設定 With {.Dlg制限給付値_当月単位数 = 20000, .Dlg区分支給限度 = 16765, .Dlg制限給付値_制限給付単位数 = Integer.MinValue}
            d.Show()
            DirectCast(d.Controls.Find("OK_Button", True)(0), Windows.Forms.Button).PerformClick()
            Xunit.Assert.Equal(0, d.Dlg制限給付値_自費分単位数)
        End Using
    End Sub

    ''' <summary>The medical claim CSV read back on restore: a quoted cell holding a line break is one record and the next row its own (the line closing the cell was taken as opening another, swallowing the next row).</summary>
    <Xunit.Fact>
    Public Sub MedicalClaimCsvCellWithALineBreakIsReadBack()
        Dim f = IO.Path.Combine(_fx.DataDir, "medical-claim.csv")
        IO.File.WriteAllLines(f, {"""請求金額"",""保険種類"",""特記_その他""", "100,""社保"",""一行目", "二行目""", "200,""国保"",""なし"""}, Text.Encoding.Default)
        Dim rows = DirectCast(GetType(TelmeVik.c画面_請求_医療保険請求).GetMethod("readCSV", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, {f}), List(Of TelmeVik.cデータ_医療_保険請求))
        Xunit.Assert.Equal({"社保", "一行目" & vbCrLf & "二行目", "国保", "なし"}, {rows(0).保険種類, rows(0).特記_その他, rows(1).保険種類, rows(1).特記_その他})
    End Sub

    ''' <summary>The medical claim CSV read back on restore: a cell with a doubled quote ("a""b") ends its record, and the next row is its own (the escaped quote was taken as opening a cell, so the record ran on).</summary>
    <Xunit.Fact>
    Public Sub MedicalClaimCsvCellWithAnEscapedQuoteIsReadBack()
        Dim f = IO.Path.Combine(_fx.DataDir, "medical-claim-quote.csv")
        IO.File.WriteAllLines(f, {"""請求金額"",""保険種類"",""特記_その他""", "100,""社保"",""a""""b""", "200,""国保"",""なし"""}, Text.Encoding.Default)
        Dim rows = DirectCast(GetType(TelmeVik.c画面_請求_医療保険請求).GetMethod("readCSV", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, {f}), List(Of TelmeVik.cデータ_医療_保険請求))
        Xunit.Assert.Equal({"社保", "a""b", "国保", "なし"}, {rows(0).保険種類, rows(0).特記_その他, rows(1).保険種類, rows(1).特記_その他})
    End Sub

    ''' <summary>The client invoices posted to the receivables (売掛入金管理へ反映) when their save fails: the screen says the posting failed and lists no one as posted (the failure was followed by the success message).</summary>
    <Xunit.Fact>
    Public Sub FailedPostingToReceivablesIsNotShownAsDone()
        _fx.Sql("Delete From [T_請求管理_売掛入金管理]")
        Dim ini = IO.Path.Combine(_fx.DataDir, "Color.Ini") ' the colour table the screen's client list reads, as in BillingClaimScreenTests
        IO.File.WriteAllText(ini, CStr(GetType(TelmeVik.fc).Assembly.GetType("TelmeVik.My.Resources.Resources").GetProperty("Color_Ini", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)))
        TelmeVik.fc.IniColor = New _請求viewer.cIniFile(ini)
        Dim s As New TelmeVik.c画面_利用者請求
        s.クライアントForm_Myプログラム開始()
        Const flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        GetType(TelmeVik.c画面_利用者請求).GetField("mIs売掛入金管理へ反映可能", flags).SetValue(s, True)
        TelmeVikClientScreenTests.C(Of TelmeVik.MyDate)(s, "date請求日")._My日付 = #6/10/2024#
        Dim cmb = TelmeVikClientScreenTests.C(Of Windows.Forms.ComboBox)(s, "cmb請求対象年月")
        cmb.SelectedItem = cmb.Items.Cast(Of _請求viewer.cComboData)().First(Function(i) i.内部キー = "202405")
        TelmeVik.c印刷_利用者請求書.請求計算結果_利用者リスト = New List(Of TelmeVik.c請求_利用者情報) From {New TelmeVik.c請求_利用者情報(TelmeVik.en.請求計算方式.国保連請求_方式) With {.FK_利用者 = "R1"}}
        TelmeVik.c印刷_利用者請求書.請求書データ_リスト = New List(Of TelmeVik.cデータ_請求_利用者請求書) From {New TelmeVik.cデータ_請求_利用者請求書 With {.FK_利用者 = "R1", .保険者番号 = "131011", .被保険者番号 = "0000012345"}}
        ' OK on the posting dialog and Yes on its question; the save then fails (the update connection refuses it).
        Dim texts As New List(Of String), upd = TelmeVik.fc.AdoObj_Upd
        Dim t As New Windows.Forms.Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               For Each f In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form).Where(Function(x) x.Visible).ToList()
                                   If TypeOf f Is TelmeVik.dlg売掛入金管理への反映 AndAlso upd.Is更新モード Then
                                       upd.Is更新モード = False
                                       f.BeginInvoke(New Action(AddressOf DirectCast(PrintJobTests.Friendly(f, "OK_Button"), Windows.Forms.Button).PerformClick))
                                   ElseIf f.GetType().Name = "MessageBoxForm" Then
                                       texts.Add(CStr(PrintJobTests.Friendly(f, "msgbox_text")))
                                       Dim yes = f.Controls.OfType(Of Windows.Forms.Button)().FirstOrDefault(Function(b) b.DialogResult = Windows.Forms.DialogResult.Yes)
                                       If yes IsNot Nothing Then yes.PerformClick() Else f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            GetType(TelmeVik.c画面_利用者請求).GetMethod("クライアントForm_btn売掛入金管理へ反映", flags).Invoke(s, {Nothing, EventArgs.Empty})
        Finally
            t.Dispose()
            upd.Is更新モード = True
        End Try
        Xunit.Assert.Equal("売掛入金管理へ反映できませんでした", texts.Last())
        Xunit.Assert.DoesNotContain(texts, Function(x) x.Contains("売掛入金管理に出力しました"))
    End Sub
End Class

''' <summary>The 国保連 claim screen built off-screen on 008's database, as the 請求管理 tab opens it.</summary>
<Xunit.Collection("008 database")>
Public Class BillingClaimScreenTests
    Public Sub New(fx As TelmeVikDbFixture)
        ' The colour table the screen's client list reads, written beside the ini as the program's start does.
        Dim ini = IO.Path.Combine(fx.DataDir, "Color.Ini")
        IO.File.WriteAllText(ini, CStr(GetType(TelmeVik.fc).Assembly.GetType("TelmeVik.My.Resources.Resources").GetProperty("Color_Ini", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)))
        TelmeVik.fc.IniColor = New _請求viewer.cIniFile(ini)
    End Sub

    ''' <summary>
    ''' The claim screen's first display locks the output-destination choice; the step its calculation ends with
    ''' (disp請求データ出力先の指定と出力) offers it again and leaves the calculation's own button locked.
    ''' </summary>
    <Xunit.Fact>
    Public Sub OutputDestinationIsOfferedAfterTheCalculation()
        Dim s As New TelmeVik.c画面_国保連or包括
        s.クライアントForm_Myプログラム開始()
        Dim grp = TelmeVikClientScreenTests.C(Of Windows.Forms.GroupBox)(s, "grpデータ出力先の選択")
        Xunit.Assert.False(grp.Enabled)
        GetType(TelmeVik.c画面_国保連or包括).GetMethod("disp請求データ出力先の指定と出力", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(s, Nothing)
        Xunit.Assert.True(grp.Enabled)
        Xunit.Assert.False(TelmeVikClientScreenTests.C(Of Windows.Forms.Control)(s, "btn請求計算").Enabled)
    End Sub
End Class
