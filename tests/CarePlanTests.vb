Imports Xunit
Imports TelmeVik

''' <summary>The assessment, care-plan, provider-plan and care-record screens as the program joins them: client class, its form (off-screen), data class, SQL stand-in.</summary>
<Collection("008 database")>
Public Class CarePlanTests
    Private Shared Function C(Of T As Control)(s As c画面_基本, name As String) As T
        Return TelmeVikClientScreenTests.C(Of T)(s, name)
    End Function

    ''' <summary>Selects the client as a click in the client list does.</summary>
    Private Shared Sub SelectClient(key As String)
        GetType(fc).Assembly.GetType("TelmeVik.mFirstCare_共通情報").GetProperty("Selected利用者Key").SetValue(Nothing, key)
    End Sub

    ''' <summary>A new care plan (sheet 1) is numbered for the client, saved, listed when the screen reopens and read back.</summary>
    <Fact>
    Public Sub CarePlan1_NewPlanSavedAndReopened()
        SelectClient("KY計画_1")
        Dim s As New c計画書_計画書1
        s.クライアントForm_Myプログラム開始()
        s.InvokeClearData()
        s.Invoke新規作成時DataSet(#4/1/2024#, Nothing, "", Nothing)
        s.InvokeData2Screen()
        C(Of TextBox)(s, "txt居宅S計画1_方針").Text = "自宅で暮らし続ける"
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(True))

        Dim s2 As New c計画書_計画書1
        s2.クライアントForm_Myプログラム開始()
        Dim cmb = C(Of ComboBox)(s2, "cmb計画作成日")
        Assert.Equal(1, cmb.Items.Count)
        Assert.StartsWith("   01 ", cmb.Text)
        Assert.Equal("自宅で暮らし続ける", C(Of TextBox)(s2, "txt居宅S計画1_方針").Text)
        Assert.Equal(#4/1/2024#, C(Of MyDate)(s2, "DateS計画変更日")._My日付)
    End Sub

    ''' <summary>A saved plan (sheet 1) of the client.</summary>
    Private Shared Sub AddPlan1(key As String)
        SelectClient(key)
        Dim p As New cデータ_計画書_計画書1 With {.S計画変更日 = #5/1/2024#, .計画基準日 = #5/1/2024#}
        Assert.True(p.SaveData(True))
    End Sub

    ''' <summary>The weekly plan (sheet 3) of a client's plan gets its record when first opened; the services outside the week are saved and shown again.</summary>
    <Fact>
    Public Sub CarePlan3_WeeklyPlanSavedAndReopened()
        AddPlan1("KY計画_3")
        Dim s As New c計画書_居宅_計画書3
        s.クライアントForm_Myプログラム開始()
        Assert.Equal(1, C(Of ComboBox)(s, "cmb計画作成日").Items.Count)
        C(Of TextBox)(s, "txt週単位以外のサービス").Text = "福祉用具貸与（車いす）"
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(s.Getデータ_基本().更新キー = ""))

        Dim s2 As New c計画書_居宅_計画書3
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal("福祉用具貸与（車いす）", C(Of TextBox)(s2, "txt週単位以外のサービス").Text)
    End Sub

    ''' <summary>A home-help plan is written for the client's home-help basic-info record (サービス区分 11) and read back with it.</summary>
    <Fact>
    Public Sub HomeHelpPlan_SavedAndReopened()
        SelectClient("KY提供_1")
        Dim b As New cデータ_提供サービス計画書_基本情報_訪問介護 With {.FK_利用者 = "KY提供_1", .サービス区分 = 11, .計画基準日 = #6/1/2024#}
        Assert.True(b.SaveData(True))
        Dim s As New c提供サービス計画書_訪問介護計画書
        s.クライアントForm_Myプログラム開始()
        Assert.Equal(1, C(Of ComboBox)(s, "cmb計画作成日").Items.Count)
        C(Of TextBox)(s, "txt長期目標").Text = "一人で買い物に行ける"
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(s.Getデータ_基本().更新キー = ""))

        Dim s2 As New c提供サービス計画書_訪問介護計画書
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal("一人で買い物に行ける", C(Of TextBox)(s2, "txt長期目標").Text)
        Assert.Equal(b.PK_計画基準, DirectCast(s2.Getデータ_基本(), cデータ_提供サービス計画書_訪問介護計画書).FK_計画基準)
    End Sub

    ''' <summary>A new simple assessment is numbered for the client, saved, listed when the screen reopens and read back.</summary>
    <Fact>
    Public Sub SimpleAssessment_SavedAndReopened()
        SelectClient("KYアセス_1")
        Dim s As New c簡易アセスメント
        s.クライアントForm_Myプログラム開始()
        s.InvokeClearData()
        s.Invoke新規作成時DataSet(#7/1/2024#, Nothing, "", Nothing)
        s.InvokeData2Screen()
        C(Of RadioButton)(s, "RadioButton11").Checked = True
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(True))

        Dim s2 As New c簡易アセスメント
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal(1, C(Of ComboBox)(s2, "cmbアセスメント作成日").Items.Count)
        Assert.True(C(Of RadioButton)(s2, "RadioButton11").Checked)
        Assert.Equal(1, DirectCast(s2.Getデータ_基本(), cデータ_簡易アセスメント).作成番号)
    End Sub
End Class
