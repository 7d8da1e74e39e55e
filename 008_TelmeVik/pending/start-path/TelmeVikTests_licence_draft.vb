' Add these to tests/TelmeVikTests.vb once m認証 (with PropDB/fc) is in 008's build.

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
