Imports Xunit
Imports TelmeVik

''' <summary>The pharmacist's pages of the 療養管理 sheet (provider mode) as the program joins them: client class, its form (off-screen), data class, print class, SQL stand-in.</summary>
<Collection("008 database")>
Public Class PharmacistTests
    Private ReadOnly _fx As TelmeVikDbFixture

    Public Sub New(fx As TelmeVikDbFixture)
        _fx = fx
    End Sub

    ''' <summary>Runs the action and presses OK on the new-record dialog it shows.</summary>
    Friend Shared Sub AnswerNew(start As Action)
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.OfType(Of d島村_新規作成_基本Dlg)().Where(Function(x) x.Visible).ToList()
                                   f.BeginInvoke(New Action(AddressOf CType(PrintJobTests.Friendly(f, "OK_Button"), Button).PerformClick))
                               Next
                           End Sub
        t.Start()
        start()
        t.Stop()
    End Sub

    ''' <summary>The client's basic info of this month made with 新規 and saved through its page.</summary>
    Private Sub NewBasicInfo(key As String)
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[有効フラグ]) Values ('" & key & "','薬局','花子','1')")
            If SqlServerFixture.Rows(c, "Select * From [M_初期値情報]").Rows.Count = 0 Then SqlServerFixture.Run(c, "Insert Into [M_初期値情報] ([レコード作成情報]) Values (GetDate())")
            SqlServerFixture.Run(c, "Update [K_管理情報] Set [利用者_基本_更新日] = GetDate()")
        End Using
        mCashManager.ReloadCashData(True)
        CarePlanTests.SelectClient(key)
        Dim b As New c居宅療養管理指導計画書_基本情報
        b.クライアントForm_Myプログラム開始()
        AnswerNew(Sub() b.Click_新規ボタン(Nothing, Nothing))
        Assert.True(b.InvokeScreen2Data() AndAlso b.InvokeSaveData(True))
    End Sub

    ''' <summary>The guidance record (指導記録簿) of the month's basic info, saved as 保存 saves, prints at once with its text and shows again when the page is reopened (the basic info kept neither client, month nor key, and a page listed its saved record only once reopened: nothing printed).</summary>
    <Fact>
    Public Sub GuidanceRecord_SavedPrintedAndReopened()
        NewBasicInfo("KY薬_1")
        Dim s As New c居宅療養管理指導計画書_指導記録簿
        s.クライアントForm_Myプログラム開始()
        CarePlanTests.C(Of TextBox)(s, "tb1").Text = "ペニシリンで発疹"
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(True))
        s.bc保存成功() ' as 保存 goes on after a save
        Dim texts = PrintJobTestsB.Preview(Sub() s.InvokePrintData())
        Assert.Contains(texts, Function(t) t.Contains("ペニシリンで発疹"))

        Dim s2 As New c居宅療養管理指導計画書_指導記録簿
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal("ペニシリンで発疹", CarePlanTests.C(Of TextBox)(s2, "tb1").Text)
    End Sub

    ''' <summary>A visit entered in the first of the visit record's (訪問記録簿) empty columns and saved shows again in the first column when the client is chosen again (the empty columns were saved as undated visits, which the load puts before it).</summary>
    <Fact>
    Public Sub VisitRecord_SavedVisitShowsAgain()
        NewBasicInfo("KY薬_2")
        Dim s As New c居宅療養管理指導計画書_訪問記録簿
        s.クライアントForm_Myプログラム開始()
        Dim col = CarePlanTests.C(Of Panel)(s, "Pnl行").Controls(0)
        CType(col.Controls.Find("MyDate1", True)(0), MyDate)._My日付 = #12/5/2016#
        CType(col.Controls.Find("rb健康状態1", True)(0), RadioButton).Checked = True
        col.Controls.Find("txt特記事項", True)(0).Text = "ふらつきあり"
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(s.Getデータ_基本().更新キー = ""))

        CarePlanTests.SelectClient("KY薬_1")
        CarePlanTests.SelectClient("KY薬_2")
        Dim s2 As New c居宅療養管理指導計画書_訪問記録簿
        s2.クライアントForm_Myプログラム開始()
        col = CarePlanTests.C(Of Panel)(s2, "Pnl行").Controls(0)
        Assert.Equal(#12/5/2016#, CType(col.Controls.Find("MyDate1", True)(0), MyDate)._My日付)
        Assert.True(CType(col.Controls.Find("rb健康状態1", True)(0), RadioButton).Checked)
        Assert.Equal("ふらつきあり", col.Controls.Find("txt特記事項", True)(0).Text)
    End Sub

    ''' <summary>Nursing record I keeps the two entries its form binds by names with ・ (the social-situation note, the 行政（福祉・介護系） referral tick), which no field held: saved, read back, and in the print's referral list by name.</summary>
    <Fact>
    Public Sub NursingRecordI_DotNamedEntriesSavedAndReadBack()
        CarePlanTests.SelectClient("KY看護Ⅰ_1")
        Dim s As New c提供サービス計画書_訪問看護記録書Ⅰ
        CarePlanTests.C(Of Control)(s, "Ttxt身体精神社会的状況による特記事項").Text = "独居で日中は一人"
        CarePlanTests.C(Of CheckBox)(s, "CheckBox9").Checked = True
        Assert.True(s.InvokeScreen2Data() AndAlso s.Getデータ_基本().SaveData(True))
        Dim d As New cデータ_提供サービス計画書_訪問看護記録書Ⅰ
        d.LoadDataBy更新キー(s.Getデータ_基本().更新キー)
        Assert.Equal("独居で日中は一人", d.身体_中黒精神_中黒社会的状況による特記事項)
        Assert.True(d._My紹介先("行政(福祉・介護系)"))
    End Sub

    ''' <summary>Nursing record II keeps the ticks its panel binds by names with ・ (服薬介助・管理 …), which neither data class nor table held: saved, read back, and listed by name in what the print marks.</summary>
    <Fact>
    Public Sub NursingRecordII_DotNamedTickSavedAndListedForPrint()
        CarePlanTests.SelectClient("KY看護Ⅱ_1")
        Dim s As New c提供サービス計画書_訪問看護記録書Ⅱ
        CarePlanTests.C(Of CheckBox)(s, "chk服薬介助管理").Checked = True
        Assert.True(s.InvokeScreen2Data() AndAlso s.Getデータ_基本().SaveData(True))
        Dim d As New cデータ_提供サービス計画書_訪問看護記録書Ⅱ
        d.LoadDataBy更新キー(s.Getデータ_基本().更新キー)
        Assert.True(d._ZissiKangoNaiyoList("服薬介助・管理"))
    End Sub
End Class
