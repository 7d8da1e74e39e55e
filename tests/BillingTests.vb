' 008's 国保連 claim of one month: the program's tables in the SQL stand-in, its caches, its calculation and transfer file.

''' <summary>
''' The SQL stand-in holding 008's tables (made by the program's own schema code), with 008's connection,
''' code tables and caches pointing at it: an own bathing-visit office (12, 1級地) and care-management office
''' (43), and client R1 on 要介護１ whose certificate names the care-management office. The program runs in its
''' trial mode (K_管理情報's install date), as a new user's does.
''' </summary>
Public Class BillingFixture
    Inherits BackupFixture
    Public ReadOnly OutDir As String = IO.Path.Combine(DataDir, "out")

    Public Sub New()
        _請求viewer.PropRes.IsSQL_Server_ログイン成功 = True ' as the login dialog sets it once the database opened
        Sql("Update [K_管理情報] Set [インストール日時] = '2024/04/01'",
            "Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称],[地域区分],[有効フラグ],[種類12_訪問入浴],[詳細_訪問入浴_特別地域]) Values ('J12','1370000012','入浴ステーション','1級地','1','1','1.なし')",
            "Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称],[地域区分],[有効フラグ],[種類43_サービス計画]) Values ('J43','1370000043','ケアプラン室','1級地','1','1')",
            "Insert Into [M_登録情報_自社] ([自己_PK_事業所_12],[自己_PK_事業所_43]) Values ('J12','J43')",
            "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[性別],[生年月日],[有効フラグ]) Values ('R1','山田','花子','女','1940/02/03','1')",
            "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[PK_被保険者証],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了],[表示_有効期間_開始],[表示_有効期間_終了],[支援事業者_番号1],[支援事業者_名称1_届出年月日]) Values ('R1','HK1','131011','0000012345','要介護１','2024/04/01','2027/03/31','2024/04/01','2027/03/31','1370000043','2024/04/01')")
        TelmeVik.Ver4対応_サービスコード.m国保連マスタ_V4 = New TelmeVik.国保連サービスコード() ' the code tables fc._Init builds at start
        Reload()
    End Sub

    ''' <summary>Stamps the masters as changed and reloads the program's caches whole (as its refresh does).</summary>
    Public Sub Reload()
        Sql("Update [K_管理情報] Set [自社情報_更新日] = GetDate(), [サービス事業所情報_更新日] = GetDate(), [利用者_基本_更新日] = GetDate(), [初期値情報_更新日] = GetDate()")
        TelmeVik.mCashManager.InitCashData()
        TelmeVik.mCashManager.ReloadCashData(True)
        TelmeVik.mCashManager.Set認証適用後の自社のFK_サービス提供事業所List(Nothing)
    End Sub

    Public Sub Sql(ParamArray statements As String())
        Using c = Open(Db)
            For Each st In statements
                Run(c, st)
            Next
        End Using
    End Sub
End Class

<Xunit.Collection("viewer ini")>
Public Class BillingTests
    Implements Xunit.IClassFixture(Of BillingFixture)

    Private ReadOnly _fx As BillingFixture

    Public Sub New(fx As BillingFixture)
        _fx = fx
    End Sub

    ''' <summary>R1's actual bathing visits of May 2024 (day, code, code name) in a settled month, and the billing job that claims it.</summary>
    Private Sub Month(ParamArray visits As String()())
        _fx.Sql("Delete From [T_実績管理_居宅_月間]", "Delete From [T_実績管理_月単位情報]", "Delete From [T_請求管理_請求手順_定義]", "Delete From [T_請求管理_請求手順_利用者別]",
                "Insert Into [T_実績管理_月単位情報] ([FK_利用者],[PK_実績_メイン],[実績_対象年月],[実績_状態]) Values ('R1','M1','202405','確定')",
                "Insert Into [T_請求管理_請求手順_定義] ([作成番号],[対象年月]) Values ('1','202405')",
                "Insert Into [T_請求管理_請求手順_利用者別] ([作成番号],[FK_利用者],[氏名],[保険者番号],[被保険者番号],[請求区分_様式１１_タイプ],[請求区分_様式２_区分],[請求区分_様式７_区分]) Values ('1','R1','山田 花子','131011','0000012345','1.新規','1','1')")
        For Each v In visits
            _fx.Sql(String.Format("Insert Into [T_実績管理_居宅_月間] ([FK_利用者],[FK_実績_メイン],[PK_実績_居宅月間],[FK_サービス事業所],[対象_サービス種類],[対象_サービスコード],[対象_サービスコード名称],[サービス開始日時],[サービス終了日時]) Values ('R1','M1','V{0}','J12','12','{1}','{2}','2024/05/{0} 10:00','2024/05/{0} 11:00')", v(0), v(1), v(2)))
        Next
    End Sub

    ''' <summary>The program's headless claim run (国保連請求CSVCreator) of the jobs; the lines of the bathing office's claim file, headed by its path (none when it wrote none).</summary>
    Private Function Claim() As String()
        If IO.Directory.Exists(_fx.OutDir) Then IO.Directory.Delete(_fx.OutDir, True)
        IO.Directory.CreateDirectory(_fx.OutDir)
        Call New TelmeVik.国保連請求CSVCreator().execute(False, _fx.OutDir, #6/10/2024#, False)
        Dim f = IO.Path.Combine(_fx.OutDir, "J13700000120", "H0605_00.csv")
        If Not IO.File.Exists(f) Then Return {}
        Return {f.Substring(_fx.OutDir.Length + 1)}.Concat(IO.File.ReadAllLines(f, Text.Encoding.GetEncoding(932))).ToArray()
    End Function

    ''' <summary>R1's month as the claim screen calculates it: Sum単位数_金額's totals of its statement rows (units used, over the limit, cost, insurance, user share, full self-pay).</summary>
    Private Function Calc() As Integer()
        Dim k As New TelmeVik.c請求_利用者情報(TelmeVik.en.請求計算方式.国保連請求_方式)
        k.請求年月_月初 = #5/1/2024#
        k.InitLoad("R1", k.請求年月_月初, TelmeVik.en.請求_初期DB読込み_オプション.暫定または確定の実績のみ, True)
        k.Make公費情報(k.請求年月_月末)
        k.Make負担額減額(k.請求年月_月末)
        For Each rec In k.DB月間実績_リスト
            k.Makeサービス種類別スケジュール_リスト追加(k.DB月単位情報_実績, rec, TelmeVik.en.プランまたは実績.実績)
        Next
        k.Makeサービス種類別単位数リスト初期化(k.DB月間実績_リスト, k.DB月単位情報_実績, k.DB単位数管理実績_リスト)
        k.Make提供票リスト(TelmeVik.en.ソート_請求_基本.印刷用_事業所別_時間順_短期系_用具_特地加算, TelmeVik.en.プランまたは実績.実績, False)
        Dim rows = k.Make別表リスト(TelmeVik.en.プランまたは実績.実績, False, False)
        Dim s(13) As Integer, types(99) As Integer, mgmt As List(Of TelmeVik.c単位数管理DB_データ) = Nothing
        k.Sum単位数_金額(rows, types, mgmt, s(0), s(1), s(2), s(3), s(4), s(5), s(6), s(7), s(8), s(9), s(10))
        Return {s(0), s(3), s(6), s(7), s(9), s(10)}
    End Function

    Private Shared Function Visits(ByVal n As Integer, ByVal code As String, ByVal name As String) As String()()
        Return Enumerable.Range(1, n).Select(Function(d) {CStr(d), code, name}).ToArray()
    End Function

    ''' <summary>
    ''' The claim job: the office's file H0605_00.csv (令和6年5月) in its J folder holds the control record, the
    ''' claim summary (7111), and the statement (7131): basic record 01, one detail 02 per code (units x times),
    ''' the total 10 (3 days, 3375 units at 11.26 yen: 38002 yen, the insurer's 90% 34201, the user's 3801), end record.
    ''' </summary>
    ''' <summary>A certificate naming the own care-management office is the office's own client, not another office's (the viewer's client cache asks 008 for its own offices).</summary>
    <Xunit.Fact>
    Public Sub OwnOfficesClientIsNotAnotherOffices()
        _fx.Reload()
        Dim h = TelmeVik.mCashManager.Get利用者情報("R1").GetHokensyoInf(New Date(2024, 5, 1), True, "")
        Xunit.Assert.Equal("1370000043", h.SiteiJigyosyoNo43_Jno)
        Xunit.Assert.False(h.IsTajigyosyo)
    End Sub

    <Xunit.Fact>
    Public Sub ClaimFileOfTheMonth()
        Month({"2", "1111", "訪問入浴"}, {"9", "1111", "訪問入浴"}, {"16", "1112", "訪問入浴・部分浴"})
        Dim head = """7131"",""{0}"",""202405"",""1370000012"",""131011"",""0000012345"","
        Xunit.Assert.Equal({IO.Path.Combine("J13700000120", "H0605_00.csv"),
            "1,1,0,5,711,00,000000,1370000012,00,1,202406,0",
            "2,2,""7111"",""202405"",""1370000012"",""1"",""00"",""01"",""000001"",""00000003375"",""000000038002"",""000000034201"",""000000000000"",""000000003801"",""000000"","""",""000000000000"",""000000000000"",""000000000000"",""000000000000""",
            "2,3," & String.Format(head, "01") & """"","""","""","""","""","""",""19400203"",""2"",""21"",""1"",""20240401"",""20270331"",""1"",""1370000043"","""","""","""","""","""","""","""","""",""90"","""","""","""",""3375"",""34201"",""3801""" & String.Concat(Enumerable.Repeat(",""0""", 21)),
            "2,4," & String.Format(head, "02") & """12"",""1111"",""1250"",""2"",""0"",""0"",""0"",""2500"",""0"",""0"",""0"",""""",
            "2,5," & String.Format(head, "02") & """12"",""1112"",""875"",""1"",""0"",""0"",""0"",""875"",""0"",""0"",""0"",""""",
            "2,6," & String.Format(head, "10") & """12"",""3"",""3375"",""3375"",""0"","""","""",""3375"",""1126"",""34201"",""3801""" & String.Concat(Enumerable.Repeat(",""0""", 9)) & String.Concat(Enumerable.Repeat(",""""", 12)),
            "3,7"}, Claim())
    End Sub

    ''' <summary>The claim file is written in Shift-JIS without a BOM (Encoding.Default, code page 932 as on the Japanese Windows the program was made for), the transfer format 001 and 002 read.</summary>
    <Xunit.Fact>
    Public Sub ClaimFileIsShiftJisWithoutBom()
        Month({"2", "1111", "訪問入浴"})
        Dim lines = Claim()
        Xunit.Assert.Equal(Text.Encoding.GetEncoding(932).GetBytes(String.Join(vbCrLf, lines.Skip(1)) & vbCrLf),
                           IO.File.ReadAllBytes(IO.Path.Combine(_fx.OutDir, lines(0))))
    End Sub

    ''' <summary>
    ''' 14 visits (17500 units) pass 要介護１'s limit of 16692: the claim and the user's 10% rest on 16692 units, and the
    ''' 808 units over it are the user's own in full (the cost of all units less that of the insured ones).
    ''' A kind with a single code still has its detail record.
    ''' </summary>
    <Xunit.Fact>
    Public Sub UnitsOverTheLimitAreTheUsersOwn()
        Month(Visits(14, "1111", "訪問入浴"))
        Dim lines = Claim()
        Xunit.Assert.EndsWith("""12"",""1111"",""1250"",""14"",""0"",""0"",""0"",""17500"",""0"",""0"",""0"",""""", lines(4))
        Xunit.Assert.Contains("""12"",""14"",""16692"",""16692"",""0"","""","""",""16692"",""1126"",""169155"",""18796"",", lines(5))
        ' used, over the limit, cost, insurance, user's share, full self-pay
        Xunit.Assert.Equal({17500, 808, 187951, 169155, 18796, 9099}, Calc())
    End Sub

    ''' <summary>A benefit restriction on the certificate (給付率 70 for May) sets the insurer's part and the user's share.</summary>
    <Xunit.Fact>
    Public Sub CertificateBenefitRateSetsTheShare()
        Month({"2", "1111", "訪問入浴"}, {"9", "1111", "訪問入浴"}, {"16", "1112", "訪問入浴・部分浴"})
        _fx.Sql("Update [M_利用者情報_被保険者証] Set [給付制限_区分1] = '給付率引下げ', [給付制限_給付率1] = '70', [給付制限_内容1開始日付] = '2024/05/01', [給付制限_内容1終了日付] = '2024/05/31'")
        _fx.Reload()
        Try
            Dim lines = Claim()
            Xunit.Assert.Contains(""",""70"","""","""","""",""3375"",""26601"",""11401"",", lines(3))
            Xunit.Assert.Contains(""",""3375"",""1126"",""26601"",""11401"",", lines(6))
        Finally
            _fx.Sql("Update [M_利用者情報_被保険者証] Set [給付制限_区分1] = NULL, [給付制限_給付率1] = NULL, [給付制限_内容1開始日付] = NULL, [給付制限_内容1終了日付] = NULL")
            _fx.Reload()
        End Try
    End Sub

    ''' <summary>The client's service start and a stop in the month with its reason go into the statement's basic record (01).</summary>
    <Xunit.Fact>
    Public Sub ServiceStartAndStopOfTheMonth()
        Month({"2", "1111", "訪問入浴"})
        _fx.Sql("Update [M_利用者_個人] Set [サービス開始日] = '2024/05/02', [サービス終了日] = '2024/05/20', [サービス終了理由] = '3.医療機関入院'")
        _fx.Reload()
        Try
            Xunit.Assert.Contains("""1"",""1370000043"",""20240502"",""20240520"",""3"","""",", Claim()(3))
        Finally
            _fx.Sql("Update [M_利用者_個人] Set [サービス開始日] = NULL, [サービス終了日] = NULL, [サービス終了理由] = NULL")
            _fx.Reload()
        End Try
    End Sub

    ''' <summary>A client of the job without actual services of the month gives no claim file.</summary>
    <Xunit.Fact>
    Public Sub NoServicesNoClaimFile()
        Month()
        Xunit.Assert.Empty(Claim())
    End Sub

    ''' <summary>The billing calculation of the TMS upload (cTMS_請求計算) gives R1's month: its sales rows carry the bathing office's totals and the plan fee.</summary>
    <Xunit.Fact>
    Public Sub TmsBillingCalculationOfTheMonth()
        Month({"2", "1111", "訪問入浴"}, {"9", "1111", "訪問入浴"}, {"16", "1112", "訪問入浴・部分浴"})
        Dim billed As New List(Of TelmeVik.cデータ_請求_利用者請求書)
        Dim tab = GetType(TelmeVik.cTMS_請求計算).Assembly.GetType("TelmeVik.Run").GetField("MinorNo")
        tab.SetValue(Nothing, TelmeVik.en.タブシート_番号.請求_TMS_アップロード) ' the TMS screen's tab is open, as the calculation checks
        TelmeVik.cTMS_請求計算.s_Calc請求計算(TelmeVik.cTMS_請求計算.f_Create請求計算_対象利用者_全員のリスト(#5/1/2024#), 202405, billed, True)
        tab.SetValue(Nothing, TelmeVik.en.タブシート_番号.TOP)
        Dim lines = New TelmeVik.cデータ_TMS_アップロード用_売上情報データ("C0001", billed).f_MakeTMS_CSVファイル_行イメージ()
        Xunit.Assert.Contains(lines, Function(l) l.StartsWith("""C0001"",""R1"",") AndAlso l.Contains("""1.介護保険"",12,"""",""訪問入浴介護"",1,3375,11.26,0,38002,34201,0,3801,"))
        ' the care-management office's plan fee at its own unit price (1級地, 11.26 yen)
        Xunit.Assert.Contains(lines, Function(l) l.Contains("""J43"",") AndAlso l.Contains("""1.介護保険"",43,"""",""計画費"",1,1000,11.26,0,11260,11260,"))
    End Sub

    ''' <summary>008 takes each kind's add-on codes by their place in the viewer's master list (InitServiceCodeTable_NN): each variable holds the code of its own add-on.</summary>
    <Xunit.Theory>
    <Xunit.InlineData("c月間スケジュール12_訪問入浴", "サービス提供体制強化加算=6101 処遇改善加算Ⅰ=6102 処遇改善加算Ⅱ=6103 処遇改善加算Ⅲ=6104 特別地域加算=8000 中山間地域事業所加算=8100 中山間地域利用者加算=8110")>
    <Xunit.InlineData("c月間スケジュール13_訪問看護", "緊急時訪問看護加算１=3100 緊急時訪問看護加算２=3200 特別管理加算Ⅰ=4000 特別管理加算Ⅱ=4001 初回加算=4002 退院時共同指導加算=4003 介護連携強化加算=4004 特別指示減算=4100 サービス提供体制強化加算１=6101 サービス提供体制強化加算２=6102 ターミナルケア加算=7000 特別地域加算１=8000 特別地域加算２=8001 特別地域加算２日割=8002 中山間地域事業所加算１=8100 中山間地域事業所加算２=8101 中山間地域事業所加算２日割=8102 中山間地域利用者加算１=8110 中山間地域利用者加算２=8111 中山間地域利用者加算２日割=8112")>
    <Xunit.InlineData("c月間スケジュール14_訪問リハ", "訪問介護連携加算=4000 短期集中リハ加算１=5001 短期集中リハ加算２=5002 サービス提供体制強化加算=6101 中山間地域利用者加算=8110")>
    <Xunit.InlineData("c月間スケジュール15_通所介護", "個別機能訓練加算Ⅰ=5051 個別機能訓練加算Ⅱ=5052 入浴介助加算=5301 栄養改善加算=5605 口腔機能向上加算=5606 送迎減算=5611 サービス提供体制加算Ⅰ=6101 サービス提供体制加算Ⅱ=6102 サービス提供体制加算Ⅲ=6103 処遇改善加算Ⅰ=6104 処遇改善加算Ⅱ=6105 処遇改善加算Ⅲ=6106 若年性認知症利用者受入加算=6109 中山間地域利用者加算=8110")>
    <Xunit.InlineData("c月間スケジュール16_通所リハ", "入浴介助加算=5301 訪問指導加算=5400 リハビリマネジメント加算=5601 短期集中リハ加算１=5602 短期集中リハ加算２=5603 栄養改善加算=5605 口腔機能向上加算=5606 重度療養管理加算=5610 送迎減算=5611 サービス提供体制加算Ⅰ=6101 サービス提供体制加算Ⅱ=6102 処遇改善加算Ⅰ=6103 処遇改善加算Ⅱ=6104 処遇改善加算Ⅲ=6105 若年性認知症利用者受入加算=6109 個別リハビリ加算１=6111 個別リハビリ加算２=6112 理学療法士等体制強化加算=6143 認知症短期集中リハ加算=6253 中山間地域利用者加算=8110")>
    <Xunit.InlineData("c月間スケジュール21_短期生活", "機能訓練体制加算=6004 サービス提供体制加算Ⅰ=6101 サービス提供体制加算Ⅱ=6102 サービス提供体制加算Ⅲ=6103 処遇改善加算Ⅰ=6104 処遇改善加算Ⅱ=6105 処遇改善加算Ⅲ=6106 若年性認知症利用者受入加算=6109 看護体制加算Ⅰ=6113 看護体制加算Ⅱ=6115 夜勤職員配置加算Ⅰ=6117 夜勤職員配置加算Ⅱ=6119 認知症緊急対応加算=6121 療養食加算=6275 在宅中重度受入加算１=6277 在宅中重度受入加算２=6278 在宅中重度受入加算３=6279 在宅中重度受入加算４=6280 緊急短期入所体制確保加算=6281 緊急短期入所受入加算=6282 送迎加算=9200")>
    <Xunit.InlineData("c月間スケジュール38_GH短期", "医療連携体制加算=1600 サービス提供体制加算Ⅰ=6101 サービス提供体制加算Ⅱ=6102 サービス提供体制加算Ⅲ=6103 処遇改善加算Ⅰ=6104 処遇改善加算Ⅱ=6105 処遇改善加算Ⅲ=6106 若年性認知症利用者受入加算=6109 認知症緊急対応加算=6121 夜間ケア加算Ⅰ=6141 夜間ケア加算Ⅱ=6151")>
    <Xunit.InlineData("c月間スケジュール61_予防訪問介護", "初回加算=4001 生活機能向上加算=4002 処遇改善加算Ⅰ=6271 処遇改善加算Ⅱ=6273 処遇改善加算Ⅲ=6275 特別地域加算=8000 特別地域加算_日割=8001 中山間地域事業所加算=8100 中山間地域事業所加算_日割=8101 中山間地域利用者加算=8110 中山間地域利用者加算_日割=8111")>
    <Xunit.InlineData("c月間スケジュール65_予防通所介護", "運動器機能向上加算=5002 栄養改善加算=5003 口腔機能向上加算=5004 事業所評価加算=5005 複数サービス実施加算Ⅰ１=5006 複数サービス実施加算Ⅰ２=5007 複数サービス実施加算Ⅰ３=5008 複数サービス実施加算Ⅱ=5009 生活向上グループ活動加算=5010 サービス提供体制加算Ⅰ１=6101 サービス提供体制加算Ⅰ２=6102 サービス提供体制加算Ⅱ１=6103 サービス提供体制加算Ⅱ２=6104 送迎減算１=6105 送迎減算２=6106 若年性認知症利用者受入加算=6109 処遇改善加算Ⅰ=6111 処遇改善加算Ⅱ=6113 処遇改善加算Ⅲ=6115 中山間地域利用者加算=8110 中山間地域利用者加算_日割=8111")>
    <Xunit.InlineData("c月間スケジュール66_予防通所リハ", "運動器機能向上加算=5002 栄養改善加算=5003 口腔機能向上加算=5004 事業所評価加算=5005 複数サービス実施加算Ⅰ１=5006 複数サービス実施加算Ⅰ２=5007 複数サービス実施加算Ⅰ３=5008 複数サービス実施加算Ⅱ=5009 サービス提供体制加算Ⅰ１=6101 サービス提供体制加算Ⅰ２=6102 サービス提供体制加算Ⅱ１=6103 サービス提供体制加算Ⅱ２=6104 送迎減算１１=6105 送迎減算１２=6106 送迎減算２１=6107 送迎減算２２=6108 若年性認知症利用者受入加算=6109 処遇改善加算Ⅰ=6111 処遇改善加算Ⅱ=6113 処遇改善加算Ⅲ=6115 中山間地域利用者加算=8110 中山間地域利用者加算_日割=8111")>
    <Xunit.InlineData("c月間スケジュール71_夜間訪問介護", "サービス提供体制加算Ⅰ=6101 サービス提供体制加算Ⅱ=6102 処遇改善加算Ⅰ=6103 処遇改善加算Ⅱ=6105 処遇改善加算Ⅲ=6107 ２４時間通報対応加算=6136 訪問Ⅰ市町村独自加算１=7201 訪問Ⅰ市町村独自加算２=7203 訪問Ⅰ市町村独自加算３=7205 訪問Ⅰ市町村独自加算４=7207 訪問Ⅰ市町村独自加算５=7209 訪問Ⅰ市町村独自加算６=7211 訪問Ⅱ市町村独自加算１=7301 訪問Ⅱ市町村独自加算２=7303 訪問Ⅱ市町村独自加算３=7305 訪問Ⅱ市町村独自加算４=7307 訪問Ⅱ市町村独自加算５=7309 訪問Ⅱ市町村独自加算６=7311")>
    <Xunit.InlineData("c月間スケジュール72_認知症通所介護", "個別機能訓練加算=5050 入浴介助加算=5301 栄養改善加算=5606 口腔機能向上加算=5607 送迎減算=5611 サービス提供体制加算Ⅰ=6101 サービス提供体制加算Ⅱ=6102 処遇改善加算Ⅰ=6103 処遇改善加算Ⅱ=6104 処遇改善加算Ⅲ=6105 若年性認知症利用者受入加算=6109")>
    <Xunit.InlineData("c月間スケジュール73_小規模多機能", "サービス提供体制加算Ⅰ=6101 サービス提供体制加算Ⅱ=6102 サービス提供体制加算Ⅲ=6103 処遇改善加算Ⅰ=6104 処遇改善加算Ⅱ=6106 処遇改善加算Ⅲ=6108 認知症加算Ⅰ=6128 認知症加算Ⅱ=6129 看護職員配置加算Ⅰ=6137 看護職員配置加算Ⅱ=6138 事業開始時支援加算=6139 初期加算=6300 市町村独自加算１=7101 市町村独自加算２=7103 市町村独自加算３=7105 市町村独自加算４=7107 市町村独自加算５=7109 市町村独自加算６=7111 市町村独自加算７=7113 市町村独自加算８=7115 市町村独自加算９=7117 市町村独自加算１０=7119 市町村独自加算１１=7121 市町村独自加算１２=7123 市町村独自加算１３=7125 市町村独自加算１４=7127 市町村独自加算１５=7129 市町村独自加算１６=7131 市町村独自加算１７=7133 市町村独自加算１８=7135 市町村独自加算１９=7137 市町村独自加算２０=7139")>
    <Xunit.InlineData("c月間スケジュール76_定期巡回随時訪問介護看護", "緊急時訪問看護加算=3100 特別管理加算Ⅰ=4000 特別管理加算Ⅱ=4001 初期加算=4002 退院時共同指導加算=4003 通所利用減算１１=4101 通所利用減算１２=4102 通所利用減算１３=4103 通所利用減算１４=4104 通所利用減算１５=4105 通所利用減算２１=4106 通所利用減算２２=4107 通所利用減算２３=4108 通所利用減算２４=4109 通所利用減算２５=4110 ターミナルケア加算=6100 サービス提供体制加算Ⅰ=6101 サービス提供体制加算Ⅱ=6102 サービス提供体制加算Ⅲ=6103 処遇改善加算Ⅰ=6104 処遇改善加算Ⅱ=6106 処遇改善加算Ⅲ=6108 市町村独自加算１=7101 市町村独自加算２=7103 市町村独自加算３=7105 市町村独自加算４=7107 市町村独自加算５=7109 市町村独自加算６=7111 市町村独自加算７=7113 市町村独自加算８=7115 市町村独自加算９=7117 市町村独自加算１０=7119 特別地域訪問看護加算=8000 特別地域訪問看護加算日割=8001 中山間事業所加算=8100 中山間事業所加算日割=8101 中山間地域利用者加算=8110 中山間地域利用者加算日割=8111")>
    <Xunit.InlineData("c月間スケジュール77_複合型サービス", "緊急時訪問看護加算=3100 特別管理加算Ⅰ=4000 特別管理加算Ⅱ=4001 退院時共同指導加算=4003 医療訪問看護減算１=6001 医療訪問看護減算２=6003 医療訪問看護減算３=6005 医療訪問看護減算４=6007 医療訪問看護減算５=6009 訪問看護特別指示減算１=6011 訪問看護特別指示減算２=6012 訪問看護特別指示減算３=6013 訪問看護特別指示減算４=6014 訪問看護特別指示減算５=6015 ターミナルケア加算=6100 サービス提供体制加算Ⅰ=6101 サービス提供体制加算Ⅱ=6102 サービス提供体制加算Ⅲ=6103 処遇改善加算Ⅰ=6104 処遇改善加算Ⅱ=6106 処遇改善加算Ⅲ=6108 認知症加算Ⅰ=6128 認知症加算Ⅱ=6129 事業開始時支援加算=6139 初期加算=6300 市町村独自加算１=7101 市町村独自加算２=7103 市町村独自加算３=7105 市町村独自加算４=7107 市町村独自加算５=7109 市町村独自加算６=7111 市町村独自加算７=7113 市町村独自加算８=7115 市町村独自加算９=7117 市町村独自加算１０=7119 市町村独自加算１１=7121 市町村独自加算１２=7123 市町村独自加算１３=7125 市町村独自加算１４=7127 市町村独自加算１５=7129 市町村独自加算１６=7131 市町村独自加算１７=7133 市町村独自加算１８=7135 市町村独自加算１９=7137 市町村独自加算２０=7139")>
    <Xunit.InlineData("cデータ_様式第七", "初回加算=4001 特定事業所加算Ⅰ=4002 特定事業所加算Ⅱ=4003 入院時連携加算Ⅰ=6125 認知症加算=6128 入院時連携加算Ⅱ=6129 独居高齢者加算=6130 小規模多機能連携加算=6131 退院退所加算=6132 緊急時カンファレンス加算=6133 複合型サービス連携加算=6134")>
    Public Sub AddOnCodesAreTheirOwn(holder As String, codes As String)
        Dim t = GetType(TelmeVik.c月間スケジュール12_訪問入浴).Assembly.GetType("TelmeVik." & holder)
        For Each pair In codes.Split(" "c)
            Xunit.Assert.Equal(pair, Split(pair, "=")(0) & "=" & CStr(t.GetField("Code" & Split(pair, "=")(0)).GetValue(Nothing)))
        Next
    End Sub

    ''' <summary>The claim screens' month lists (国保連/包括, 利用者請求) are cut at a hundred months without an empty entry (which made the screens fail on start).</summary>
    <Xunit.Fact>
    Public Sub ClaimScreenMonthChoicesHaveNoEmptyOne()
        For Each t In {GetType(TelmeVik.c画面_国保連or包括), GetType(TelmeVik.c画面_利用者請求)}
            Dim m = t.GetMethod("makeCmb対象年月", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Static)
            Dim months = CType(m.Invoke(If(m.IsStatic, Nothing, Runtime.Serialization.FormatterServices.GetUninitializedObject(t)), Nothing), _請求viewer.cComboData())
            Xunit.Assert.Equal(100, months.Length)
            Xunit.Assert.DoesNotContain(Nothing, months)
        Next
    End Sub

    ''' <summary>A 社会福祉法人軽減 certificate (25%) for bathing: the statement gets its reduction record (12) after the totals, 25% of the user's 3801 yen.</summary>
    <Xunit.Fact>
    Public Sub SocialWelfareReductionRecord()
        Month({"2", "1111", "訪問入浴"}, {"9", "1111", "訪問入浴"}, {"16", "1112", "訪問入浴・部分浴"})
        _fx.Sql("Insert Into [T_利用者情報_負担額] ([FK_利用者],[制度],[有効期間_開始],[有効期間_終了],[利用者負担割合_小数点付き],[種類12_訪問入浴]) Values ('R1','2.社会福祉法人軽減','2024/05/01','2024/05/31','25','1')")
        Try
            Xunit.Assert.Equal("2,7,""7131"",""12"",""202405"",""1370000012"",""131011"",""0000012345"",""25"",""12"",""3801"",""950"",""2851"",""""", Claim()(7))
        Finally
            _fx.Sql("Delete From [T_利用者情報_負担額]")
        End Try
    End Sub

    ''' <summary>Day-care (15) rules: a 療養通所介護 code name gives its hour range (3 to 6), and a daily-flagged visit of 12 hours or more is refused, not coded as the 11-hour extension.</summary>
    <Xunit.Fact>
    Public Sub DayCareHourRules()
        Dim kaigo As String = "", kesson As String = "", ijo As Integer, miman As Integer
        TelmeVik.Ver4対応_サービスコード.s_Get_15_プロパティ(15, "療養通所介護１", kaigo, kesson, ijo, miman)
        Xunit.Assert.Equal({3, 6}, {ijo, miman})
        Dim name As String = "", code As String = "", msg As String = ""
        TelmeVik.Ver4対応_サービスコード.Get_15_ServiceCode("1.なし", True, "要介護３", #6/1/2015 8:00:00 AM#, #6/1/2015 8:30:00 PM#, name, code, msg, "3", "")
        Xunit.Assert.Equal("指定可能な時間数は２時間以上、１２時間未満です", msg)
    End Sub

    ''' <summary>Medical nursing counts: a base fee of the linked list (A311) loses only the days already billed by earlier linked records; an earlier unlinked record (基本療養費Ⅱ, A210) on the same days takes none of them.</summary>
    <Xunit.Fact>
    Public Sub MedicalBaseFeeCountKeepsDaysOfUnlinkedRecords()
        Dim rows As New List(Of TelmeVik.c請求_基本)
        For Each code In {"A210", "A311"}
            Dim r As New TelmeVik.c請求_基本("", "J13", "1370000013", "1級地", "", "", "", "", "", "", "", "", 0, "", False, False, False, "", False, "", False, False, "", "13")
            r.サービスコード = code
            For Each d In {5, 12, 19} : r.日付リスト.サービス日(8, d) = 1 : Next
            rows.Add(r)
        Next
        TelmeVik.c画面_請求_医療保険請求.Calc_医療_本体の保険分回数(rows)
        Xunit.Assert.Equal(3, rows(1).公費含む回数(0))
    End Sub

    ''' <summary>A client without a medical card whose medical subsidies of May overlap (5日–20日, 10日–25日, 12日–18日) gets one public-expense entry from 5日 to 25日 (a merged subsidy reset the range's ends to the month's first and last day).</summary>
    <Xunit.Fact>
    Public Sub OverlappingMedicalSubsidiesMergeIntoTheirOwnPeriod()
        _fx.Sql("Insert Into [M_利用者情報_公費_医療] ([FK_利用者],[PK_資格証明等],[制度],[有効期間_開始],[有効期間_終了]) Values ('R1','KH1','12','2024/05/05','2024/05/20'),('R1','KH2','12','2024/05/10','2024/05/25'),('R1','KH3','12','2024/05/12','2024/05/18')")
        _fx.Reload()
        Try
            Dim e = TelmeVik.c医療_請求_利用者情報.get対象保険証(TelmeVik.mCashManager.Get利用者情報("R1"), #5/1/2024#, New TelmeVik.cデータ_利用者_医療保険_被保).Single()
            Xunit.Assert.Equal({#5/5/2024#, #5/25/2024#}, {e.医療_公費_当月開始日, e.医療_公費_当月終了日})
        Finally
            _fx.Sql("Delete From [M_利用者情報_公費_医療]")
            _fx.Reload()
        End Try
    End Sub

    ''' <summary>
    ''' Two overlapping 社会福祉法人軽減 certificates in 平成28年6月: the older one (from 4月1日, 25%) keeps priority over the newer
    ''' (from 6月15日, 50%) whichever is read first, and the kept one counts from the month's first day.
    ''' </summary>
    <Xunit.Fact>
    Public Sub OlderOfTwoOverlappingReductionCertificatesIsKept()
        Dim kinds(99) As Boolean
        kinds(12) = True
        For Each olderFirst In {True, False}
            Dim list As New List(Of TelmeVik.c請求_負担額減額)
            Dim older = Sub() TelmeVik.c請求_負担額減額.Add(list, #6/1/2016#, "2.社会福祉法人軽減", #4/1/2016#, #3/31/2017#, "", Date.MinValue, 25, kinds, "", 0, 0, "")
            Dim newer = Sub() TelmeVik.c請求_負担額減額.Add(list, #6/1/2016#, "2.社会福祉法人軽減", #6/15/2016#, #6/30/2017#, "", Date.MinValue, 50, kinds, "", 0, 0, "")
            If olderFirst Then older() : newer() Else newer() : older()
            Xunit.Assert.Equal(25.0, list.Single().率)
            Xunit.Assert.Equal(#6/1/2016#, list.Single().有効期間_開始)
        Next
    End Sub

    ''' <summary>A psychiatric medical nursing visit of 70 minutes in the weekly plan takes the code for 30 minutes or more: the whole span counts, not its minutes past the hour.</summary>
    <Xunit.Fact>
    Public Sub WeeklyMedicalNursingVisitCodeCountsTheWholeSpan()
        Dim m As New TelmeVik.c医療_週間DB_データ With {.曜日 = "月", .療養費区分 = "精神療養費Ⅰ", .資格者区分 = "看護師", .サービス開始日時 = #4/4/2016 10:00:00 AM#, .サービス終了日時 = #4/4/2016 11:10:00 AM#}
        Xunit.Assert.Equal("A612", TelmeVik.c医療_週間DB_データ.Make仮の介護訪問看護スケジュール(m).対象_サービスコード)
    End Sub

    ''' <summary>A non-insured service charged by time (料金計算単位 2) with a step of 0, which its pop-up shows per hour: 10:00 to 12:00 at 1,000 yen counts 2 hours, 2,000 yen.</summary>
    <Xunit.Fact>
    Public Sub NonInsuredTimeServiceWithNoStepCountsHours()
        Dim amount, count As Integer
        TelmeVik.c吹き出し_月間_99_保険外.Calc金額(#4/4/2016 10:00:00 AM#, #4/4/2016 12:00:00 PM#, 1000, "2", "0", amount, count)
        Xunit.Assert.Equal(2, count)
        Xunit.Assert.Equal(2000, amount)
    End Sub

    ''' <summary>A facility type without a preventive counterpart (51, 介護老人福祉施設) is not preventive; 61 (介護予防訪問介護) is.</summary>
    <Xunit.Fact>
    Public Sub FacilityTypeIsNotPreventive()
        Xunit.Assert.Equal({False, True}, {TelmeVik.c請求_基本.Is予防サービス種類(51), TelmeVik.c請求_基本.Is予防サービス種類(61)})
    End Sub
End Class
