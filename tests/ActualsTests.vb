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
End Class
