Imports Xunit
Imports TelmeVik

''' <summary>Rules of 008's screens, data classes and licence check.</summary>
Public Class TelmeVikScreenTests
    ''' <summary>A monthly charge with a day rate is charged by the day for a short stay; a full month or an as-needed charge is the amount.</summary>
    <Fact>
    Public Sub PaidService_MonthlyChargeProratedByDayRate()
        Dim d As New cデータ_登録_有料サービス With {.金額 = 30000, .日割り単価 = 1000}
        d._p課金単位 = cデータ_登録_有料サービス.en課金単位.月単位
        Assert.Equal("1.月単位", d.課金単位)
        Assert.Equal(10000, d._金額_日数調整後(#4/30/2024#, 10))
        Assert.Equal(30000, d._金額_日数調整後(#4/30/2024#, 30))
        Assert.Equal(30000, d._金額_日数調整後(#4/30/2024#, -1))
        d._p課金単位 = cデータ_登録_有料サービス.en課金単位.随時
        Assert.Equal(30000, d._金額_日数調整後(#4/30/2024#, 10))
    End Sub

    ''' <summary>A paid-service master needs a code, and the rent's code is refused.</summary>
    <Fact>
    Public Sub PaidServiceScreen_RefusesEmptyAndRentCode()
        Assert.Equal("コードを入力してください", c登録_保険外サービス画面_居住.Check入力(New cデータ_登録_有料サービス With {.課金名称 = "管理費"}))
        Assert.Contains("家賃", c登録_保険外サービス画面_居住.Check入力(cデータ_登録_有料サービス.Create家賃データ()))
    End Sub

    ''' <summary>Saving a login user stamps the password-change day only when the password changed.</summary>
    <Fact>
    Public Sub UserLogin_PasswordChangeDayOnlyOnChange()
        Dim d As New cデータ_ユーザログイン With {.パスワード = "abc", .パスワード変更日 = #1/1/2024#}
        c登録_ユーザログイン.保存前の補正(d, "abc", #5/1/2024#)
        Assert.Equal(#1/1/2024#, d.パスワード変更日)
        d.パスワード = "xyz"
        c登録_ユーザログイン.保存前の補正(d, "abc", #5/1/2024#)
        Assert.Equal(#5/1/2024#, d.パスワード変更日)
    End Sub

    ''' <summary>The service-provision right follows the service kinds allowed: one kind grants it, none takes it away.</summary>
    <Fact>
    Public Sub UserLogin_ProvisionRightFollowsServiceKinds()
        Dim d As New cデータ_ユーザログイン With {.権限_居宅サービス提供版 = True}
        c登録_ユーザログイン.保存前の補正(d, "", Date.Today)
        Assert.False(d.権限_居宅サービス提供版)
        d.権限_通所介護 = True
        c登録_ユーザログイン.保存前の補正(d, "", Date.Today)
        Assert.True(d.権限_居宅サービス提供版)
    End Sub

    ''' <summary>In residence mode a resident's day has the stay in the room (kind 5, to the end of the leaving day) and each recorded outing by its kind; other residents' outings stay out.</summary>
    <Fact>
    Public Sub DayBoard_ResidenceDayHasStayAndOutings()
        Dim 在室 As New cデータ_利用者_スケジュール情報.cスケジュール情報 With {.Is居住 = True, .部屋名称 = "101", .部屋情報_入所日 = #4/1/2024#, .部屋情報_退所日 = #4/30/2024#}
        Dim g As New List(Of cデータ_外出外泊) From {
            New cデータ_外出外泊 With {.FK_利用者 = "R1", .外出外泊_種別 = "受診", .開始日時 = #4/10/2024 10:00:00 AM#, .終了日時 = #4/10/2024 11:00:00 AM#},
            New cデータ_外出外泊 With {.FK_利用者 = "R1", .開始日時 = #4/10/2024 2:00:00 PM#, .終了日時 = #4/10/2024 3:00:00 PM#},
            New cデータ_外出外泊 With {.FK_利用者 = "R2", .外出外泊_種別 = "面会", .開始日時 = #4/10/2024 1:00:00 PM#, .終了日時 = #4/10/2024 2:00:00 PM#}}
        Dim l = c日常業務_デイスケジュール.Make居住スケジュール("R1", 在室, g)
        Assert.Equal(New String() {"5", "7", "8"}, l.Select(Function(s) s.対象_サービス種類).ToArray())
        Assert.Equal(#5/1/2024#, l(0).サービス終了日時)
    End Sub

    <Xunit.Fact>
    Public Sub NoLicenceNumberPasses()
        For Each n In {"", "D1-2345-6789", "11-0000-0000-0000", New String("9"c, 40)}
            Xunit.Assert.False(TelmeVik.m認証.Check認証番号の妥当性("1234567890", n))
        Next
        Xunit.Assert.Equal(1, TelmeVik.m認証.Calc認証番号からクライアント数_計算("", ""))
    End Sub

    <Xunit.Fact>
    Public Sub WithoutLicenceOrTrialNoServiceKindIsGranted()
        Dim services(100) As Boolean
        Xunit.Assert.Equal("居宅版", TelmeVik.m認証.Getエディション名("11-0000-0000-0000", services))
        Xunit.Assert.DoesNotContain(True, services)
        Xunit.Assert.False(TelmeVik.m認証.Is認証_通所系サービスあり)
    End Sub

End Class
