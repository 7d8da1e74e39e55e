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
