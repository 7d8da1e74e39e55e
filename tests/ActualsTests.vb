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
        Dim asm = GetType(fc).Assembly
        asm.GetType("TelmeVik.Run").GetField("PageNo").SetValue(Nothing, 0)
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

    ''' <summary>The month the screen opens with.</summary>
    Private Shared ReadOnly ThisMonth As Date = New Date(Today.Year, Today.Month, 1)

    ''' <summary>The 加減算設定 screen in care-manager mode with the own care office J43 (as 自社情報 registers it), opened on the month.</summary>
    Private Function CareManagerAddOns(month As Date) As c実績管理_居宅介護支援_New加算設定と表示
        Using c = _fx.Open(SqlServerFixture.Db)
            If SqlServerFixture.Rows(c, "Select * From [M_登録情報_自社]").Rows.Count = 0 Then SqlServerFixture.Run(c, "Insert Into [M_登録情報_自社] ([自己_PK_事業所_43]) Values ('J43')")
            SqlServerFixture.Run(c, "Update [M_登録情報_自社] Set [自己_PK_事業所_43] = 'J43';Update [K_管理情報] Set [自社情報_更新日] = GetDate()")
        End Using
        fc.Isサービス提供モード = False
        ' The cache reload reads the month's add-on rows back (a missing column ends in a message).
        TelmeVikClientScreenTests.Answered(Function()
                                               mCashManager.ReloadCashData(True)
                                               Return True
                                           End Function)
        mCashManager.Set認証適用後の自社のFK_サービス提供事業所List(Nothing)
        GetType(fc).Assembly.GetType("TelmeVik.mFirstCare_共通情報").GetField("Selected実績一覧用_基準年月日").SetValue(Nothing, month)
        Return DailyWorkTests.Started(Of c実績管理_居宅介護支援_New加算設定と表示)()
    End Function
End Class
