Imports Xunit
Imports TelmeVik

''' <summary>The assessment, care-plan, provider-plan and care-record screens as the program joins them: client class, its form (off-screen), data class, SQL stand-in.</summary>
<Collection("008 database")>
Public Class CarePlanTests
    Friend Shared Function C(Of T As Control)(s As c画面_基本, name As String) As T
        Return TelmeVikClientScreenTests.C(Of T)(s, name)
    End Function

    ''' <summary>Selects the client as a click in the client list does.</summary>
    Friend Shared Sub SelectClient(key As String)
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

    ''' <summary>The author chosen on sheet 1 is saved as the staff member's code, so the sheet 1 and sheet 2 prints name the author.</summary>
    <Fact>
    Public Sub CarePlan1_AuthorPrintedOnSheets1And2()
        fc.AdoObj_Seq.ExecCmd("Insert Into [M_登録情報_職員] ([更新キー],[職員コード],[職員名称_姓],[職員名称_名],[Sei],[Mei],[有効フラグ],[レコード作成情報]) Values (NewId(),'S35','作成','一郎','作成','一郎','1',GetDate());Update [M_登録情報_職員] Set [レコード更新情報] = GetDate();Update [K_管理情報] Set [職員情報_更新日] = GetDate()")
        mCashManager.ReloadCashData()
        SelectClient("KY計画_6")
        Dim s As New c計画書_計画書1
        s.クライアントForm_Myプログラム開始()
        s.InvokeClearData()
        s.Invoke新規作成時DataSet(#4/1/2016#, Nothing, "", Nothing)
        s.InvokeData2Screen()
        Dim cmb = C(Of ComboBox)(s, "cmb計画作成者")
        cmb.SelectedItem = cmb.Items.Cast(Of _請求viewer.cComboData)().First(Function(i) i.内部キー = "S35")
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(True))

        Dim plan = cデータ_基本.MakeList(Of cデータ_計画書_計画書1)("T_サービス計画_居宅_計画書1", "[FK_利用者] = 'KY計画_6'", "", "")(0)
        plan.Load計画書2_詳細行データ()
        For Each rpt As DataDynamics.ActiveReports.ActiveReport In {New rpt居宅サービス計画書1(plan), New rpt居宅サービス計画書2(plan)}
            rpt.Run()
            Assert.Contains(rpt.Document.Pages(0).Items, Function(i) i.Text = "作成 一郎")
        Next
    End Sub

    ''' <summary>A new plan (sheet 1) takes the care-plan office the client's card names, saved as its number, so the sheet 1 and sheet 2 prints name the office (the typed-in list stored the office's name, which the prints could not look up).</summary>
    <Fact>
    Public Sub CarePlan1_CardsOfficePrintedOnSheets1And2()
        fc.AdoObj_Seq.ExecCmd("Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[有効フラグ]) Values ('KY計画_7','森','一子','1');Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[PK_被保険者証],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了],[表示_有効期間_開始],[表示_有効期間_終了],[支援事業者_番号1],[支援事業者_名称1_届出年月日]) Values ('KY計画_7','HK7','131011','0000012345','要介護１','2016/04/01','2027/03/31','2016/04/01','2027/03/31','1370000043','2016/04/01');Update [K_管理情報] Set [利用者_基本_更新日] = GetDate()")
        mCashManager.ReloadCashData(True)
        SelectClient("KY計画_7")
        Dim s As New c計画書_計画書1
        s.クライアントForm_Myプログラム開始()
        s.InvokeClearData()
        s.Invoke新規作成時DataSet(#10/1/2016#, Nothing, "", Nothing)
        s.InvokeData2Screen()
        s.新規作成時の処理()
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(True))

        Dim plan = cデータ_基本.MakeList(Of cデータ_計画書_計画書1)("T_サービス計画_居宅_計画書1", "[FK_利用者] = 'KY計画_7'", "", "")(0)
        plan.Load計画書2_詳細行データ()
        For Each rpt As DataDynamics.ActiveReports.ActiveReport In {New rpt居宅サービス計画書1(plan), New rpt居宅サービス計画書2(plan)}
            rpt.Run()
            Assert.Contains(rpt.Document.Pages(0).Items, Function(i) i.Text IsNot Nothing AndAlso i.Text.Contains("ケアプラン室"))
        Next
    End Sub

    ''' <summary>A saved plan (sheet 1) of the client.</summary>
    Private Shared Function AddPlan1(key As String) As cデータ_計画書_計画書1
        SelectClient(key)
        AddPlan1 = New cデータ_計画書_計画書1 With {.S計画変更日 = #5/1/2024#, .計画基準日 = #5/1/2024#}
        Assert.True(AddPlan1.SaveData(True))
    End Function

    ''' <summary>Sheet 2 of a plan opens with four blank need rows; a need entered in the first is saved with the plan and shown again.</summary>
    <Fact>
    Public Sub CarePlan2_NeedRowSavedAndReopened()
        AddPlan1("KY計画_2")
        Dim s As New c計画書_計画書2
        s.クライアントForm_Myプログラム開始()
        Dim rows = s.Getフォーム_クライアント().Controls.Find("ttb居宅_計画書2_課題", True)
        Assert.Equal(4, rows.Length)
        rows(0).Text = "一人で入浴できない"
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(False))

        Dim s2 As New c計画書_計画書2
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal("一人で入浴できない", C(Of TextBox)(s2, "ttb居宅_計画書2_課題").Text)
    End Sub

    ''' <summary>The weekly plan (sheet 3) of a client's plan gets its record when first opened, with no error box (its schedule table has the columns the weekly rows are read by); the services outside the week are saved and shown again.</summary>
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

    ''' <summary>A service staff meeting for the client's plan (sheet 4) opens, is saved with its place and its 開催時間 and read back and listed as from～to when the screen reopens (its text columns sit in text boxes: a check box on one stopped the screen from opening; date boxes stood on the time columns, so the list showed 00:00～00:00).</summary>
    <Fact>
    Public Sub ServiceMeeting_SavedAndReopened()
        Dim plan = AddPlan1("KY会議_1")
        Dim s As New c計画書_サービス担当者会議
        s.クライアントForm_Myプログラム開始()
        s.InvokeClearData()
        s.Invoke新規作成時DataSet(#5/10/2024#, plan, "", Nothing)
        C(Of TextBox)(s, "chk場所").Text = "自宅"
        C(Of MyDate)(s, "date開催日")._My日付 = #5/10/2024#
        C(Of MyTime)(s, "date開始時間").Text = "10:00"
        C(Of MyTime)(s, "date終了時間").Text = "11:30"
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(True))

        Dim s2 As New c計画書_サービス担当者会議
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal(1, C(Of ComboBox)(s2, "cmb会議作成日").Items.Count)
        Assert.EndsWith(" 10:00～11:30", C(Of ComboBox)(s2, "cmb会議作成日").Text)
        Assert.Equal("自宅", C(Of TextBox)(s2, "chk場所").Text)
        Assert.Equal("11:30", C(Of MyTime)(s2, "date終了時間").Text)
    End Sub

    ''' <summary>A service-use application (home help) is saved through the screen's 保存 button with its client and service kind, listed when the screen reopens and read back.</summary>
    <Fact>
    Public Sub ServiceApplication_SavedByButtonAndListed()
        SelectClient("KY申込_1")
        Dim s As New cサービス計画_サービス利用申込み
        s.クライアントForm_Myプログラム開始()
        s.InvokeClearData()
        s.Invoke新規作成時DataSet(#5/20/2016#, Nothing, "11.訪問介護", Nothing)
        s.InvokeData2Screen()
        C(Of MyDate)(s, "Date申込日")._My日付 = #5/20/2016#
        C(Of CheckBox)(s, "chk種類11_身体_入浴").Checked = True
        s.IsUpdate = True ' as an edit on the shown screen sets it
        Using tm As New Timer With {.Interval = 200} ' answers 登録しますか？ with Yes
            AddHandler tm.Tick, Sub() Application.OpenForms.Cast(Of Form)().Where(Function(m) m.GetType().Name.Contains("MessageBox")).ToList().ForEach(Sub(m) m.DialogResult = DialogResult.Yes)
            tm.Start()
            GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(C(Of Button)(s, "btn保存"), {EventArgs.Empty}) ' the form is off-screen: PerformClick needs it shown
        End Using

        Dim s2 As New cサービス計画_サービス利用申込み
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal(1, C(Of ComboBox)(s2, "cmb申込作成日").Items.Count)
        Assert.True(C(Of CheckBox)(s2, "chk種類11_身体_入浴").Checked)
        Assert.Equal("11.訪問介護", DirectCast(s2.Getデータ_基本(), cデータ_サービス計画_サービス利用申込み).サービス種類)
    End Sub

    ''' <summary>The comprehensive programme's home-care review opens, is saved with its main carer and a ticked "other facility" wish, and both are read back (text columns in text boxes, yes/no columns in check boxes).</summary>
    <Fact>
    Public Sub HomeCareReview_SavedAndReopened()
        SelectClient("KY包括_1")
        Dim s As New c包括的自立支援プログラム_在宅の検討
        s.クライアントForm_Myプログラム開始()
        s.InvokeClearData()
        s.Invoke新規作成時DataSet(#6/1/2024#, Nothing, "", Nothing)
        s.InvokeData2Screen()
        C(Of TextBox)(s, "chk主介護者").Text = "長女"
        C(Of CheckBox)(s, "ttb利用意思_施設_その他").Checked = True
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(True))

        Dim s2 As New c包括的自立支援プログラム_在宅の検討
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal("長女", C(Of TextBox)(s2, "chk主介護者").Text)
        Assert.True(C(Of CheckBox)(s2, "ttb利用意思_施設_その他").Checked)
    End Sub

    ''' <summary>The comprehensive programme's care check sheets 1 (食事・水分), 2 (排泄) and 4 (整容・更衣): point ① (本人の訴えや希望) ticked 有 and 立案 is saved and read back (on 1 and 4 its boxes were text boxes that carried no column; on 2 text boxes bound to the yes/no columns ended the save), with sheet 2's ticked service (おむつ交換1 提供).</summary>
    <Fact>
    Public Sub CareCheckSheets_FirstPointSavedAndReopened()
        SelectClient("KY包括_2")
        Dim h As New c包括的自立支援プログラム_在宅の検討
        h.クライアントForm_Myプログラム開始()
        h.InvokeClearData()
        h.Invoke新規作成時DataSet(#6/1/2024#, Nothing, "", Nothing)
        h.InvokeData2Screen()
        Assert.True(h.InvokeScreen2Data() AndAlso h.InvokeSaveData(True))
        For Each sheet In {(GetType(c包括的自立支援プログラム_ケアチェック表1), "ttb"), (GetType(c包括的自立支援プログラム_ケアチェック表2), "chk"), (GetType(c包括的自立支援プログラム_ケアチェック表4), "ttb")}
            Dim s = DirectCast(Activator.CreateInstance(sheet.Item1), c画面_基本)
            s.クライアントForm_Myプログラム開始()
            C(Of CheckBox)(s, sheet.Item2 & "問題課題_有_1").Checked = True
            C(Of CheckBox)(s, sheet.Item2 & "問題課題_立案_1").Checked = True
            If sheet.Item2 = "chk" Then C(Of CheckBox)(s, "CheckBox101").Checked = True
            Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(s.Getデータ_基本().更新キー = ""))

            Dim s2 = DirectCast(Activator.CreateInstance(sheet.Item1), c画面_基本)
            s2.クライアントForm_Myプログラム開始()
            Assert.True(C(Of CheckBox)(s2, sheet.Item2 & "問題課題_有_1").Checked AndAlso C(Of CheckBox)(s2, sheet.Item2 & "問題課題_立案_1").Checked, sheet.Item1.Name)
            If sheet.Item2 = "chk" Then Assert.True(C(Of CheckBox)(s2, "CheckBox101").Checked)
        Next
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

    ''' <summary>A guideline assessment started on the face sheet gets every page's row, so page 2 (family) opens on it, saves into it (no second assessment) and both pages show their text again.</summary>
    <Fact>
    Public Sub GuidelineAssessment_SecondPageSavedIntoSameAssessment()
        SelectClient("KYガイド_1")
        Dim s As New cガイドライン01_フェースシート
        s.クライアントForm_Myプログラム開始()
        s.InvokeClearData()
        C(Of TextBox)(s, "txt相談者_氏名").Text = "山田花子"
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(True))

        Dim p2 As New cガイドライン02_家族状況
        p2.クライアントForm_Myプログラム開始()
        Assert.NotEqual("", p2.Getデータ_基本().更新キー)
        C(Of TextBox)(p2, "TextBox16").Text = "長女が週末に来る"
        Assert.True(p2.InvokeScreen2Data() AndAlso p2.InvokeSaveData(p2.Getデータ_基本().更新キー = ""))

        Assert.Equal(1, cデータ_基本.MakeList(Of cデータ_ガイドライン00_基準)("T_アセスメント_ガイドライン00_メイン", "[FK_利用者] = 'KYガイド_1'", "", "").Count)
        Dim again As New cガイドライン02_家族状況
        again.クライアントForm_Myプログラム開始()
        Assert.Equal("長女が週末に来る", C(Of TextBox)(again, "TextBox16").Text)
        Dim face As New cガイドライン01_フェースシート
        face.クライアントForm_Myプログラム開始()
        Assert.Equal("山田花子", C(Of TextBox)(face, "txt相談者_氏名").Text)
    End Sub

    ''' <summary>The control of the screen whose Tag binds the column (and value) given.</summary>
    Private Shared Function Bound(Of T As Control)(s As c画面_基本, tag As String) As T
        Dim queue As New Queue(Of Control)({s.Getフォーム_クライアント()})
        While queue.Count > 0
            Dim c = queue.Dequeue()
            If Convert.ToString(c.Tag).StartsWith(tag & ",") OrElse Convert.ToString(c.Tag) = tag Then Return DirectCast(c, T)
            For Each child As Control In c.Controls : queue.Enqueue(child) : Next
        End While
        Throw New Xunit.Sdk.XunitException("no control bound to " & tag)
    End Function

    ''' <summary>The guideline's 医療・健康 page (p9): its notes, a procedure's plan, the infection answer and the blood-pressure precaution entered in their bound boxes of the client's assessment are saved and shown again (the page had no box for most of its columns).</summary>
    <Fact>
    Public Sub GuidelineMedicalPage_SavedAndReopened()
        SelectClient("KYガイド_9")
        Dim main As New cデータ_ガイドライン00_基準 With {.作成年月日 = #7/1/2024#}
        Assert.True(main.SaveData(True))
        Assert.True(New cデータ_ガイドラインN0605_医療健康 With {.FK_利用者 = main.FK_利用者, .氏名 = main.氏名, .登録seq番号 = main.登録seq番号}.SaveData(True))
        Dim s As New cガイドラインN0605_医療健康
        s.クライアントForm_Myプログラム開始()
        Bound(Of TextBox)(s, "特記_医療健康").Text = "服薬の飲み忘れあり"
        Bound(Of CheckBox)(s, "G21_褥瘡管理_計画").Checked = True
        Bound(Of RadioButton)(s, "感染症有無,varchar,10,有").Checked = True
        Bound(Of TextBox)(s, "介護サービス_血圧_内容").Text = "150以上で入浴中止"
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(False))

        Dim s2 As New cガイドラインN0605_医療健康
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal(1, C(Of ComboBox)(s2, "cmbアセスメント作成日").Items.Count)
        Assert.Equal("服薬の飲み忘れあり", Bound(Of TextBox)(s2, "特記_医療健康").Text)
        Assert.True(Bound(Of CheckBox)(s2, "G21_褥瘡管理_計画").Checked)
        Assert.True(Bound(Of RadioButton)(s2, "感染症有無,varchar,10,有").Checked)
        Assert.Equal("150以上で入浴中止", Bound(Of TextBox)(s2, "介護サービス_血圧_内容").Text)
    End Sub

    ''' <summary>A new prevention plan (basic info 1) is saved with the client, its base key and plan number (the screen binds only its controls' columns), so the screen lists it again.</summary>
    <Fact>
    Public Sub PreventionPlan1_SavedWithClientAndNumberAndListed()
        SelectClient("KY予防_1")
        Dim s As New c予防計画書_基本情報1
        s.クライアントForm_Myプログラム開始()
        s.InvokeClearData()
        s.Invoke新規作成時DataSet(#8/1/2024#, Nothing, "", Nothing)
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(True))

        Dim saved = cデータ_基本.MakeList(Of cデータ_予防計画書_基本情報1)("T_サービス計画_予防_基本情報1", "[FK_利用者] = 'KY予防_1'", "", "")
        Assert.Equal(1, saved.Count)
        Assert.Equal(1, saved(0).計画書番号)
        Assert.NotEqual(0, saved(0).PK_計画_基準)
        Dim s2 As New c予防計画書_基本情報1
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal(1, C(Of ComboBox)(s2, "cmb計画作成日").Items.Count)
    End Sub

    ''' <summary>The basic checklist (予防計画書): the answer beside question 14's text, clicked to its counted answer, is saved in 質問事項14 alone, counted for 口腔内 and shown again when the page reopens (the answers were unlabelled free-text boxes out of order, so input landed in another question).</summary>
    <Fact>
    Public Sub BasicChecklist_AnswerSavedInItsOwnQuestion()
        Dim s = NewBasicChecklist("KY予防_2")
        Dim f = s.Getフォーム_クライアント()
        Dim q = f.Controls.OfType(Of Label)().Single(Function(l) l.Text.EndsWith("お茶や汁物等でむせることがありますか"))
        Dim answer = f.Controls.OfType(Of MyToggleList)().Single(Function(t) t.Left > q.Left AndAlso t.Top <= q.Top AndAlso q.Top < t.Bottom)
        GetType(MyToggleList).GetMethod("MyButton1_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(answer, {Nothing, EventArgs.Empty})
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(False))
        Dim s2 As New c予防_基本チェックリスト
        s2.クライアントForm_Myプログラム開始()
        Dim d = DirectCast(s2.Getデータ_基本(), cデータ_予防_基本チェックリスト)
        Assert.Equal("１.はい||1|0", d.質問事項14 & "|" & d.質問事項1 & d.質問事項13 & d.質問事項15 & "|" & d.口腔内_数 & "|" & d.生活管理_数)
    End Sub

    ''' <summary>The basic checklist's clear button empties height and weight, so the save after it stores them empty (the boxes kept the old figures, which the save wrote back).</summary>
    <Fact>
    Public Sub BasicChecklist_ClearEmptiesHeightAndWeight()
        Dim s = NewBasicChecklist("KY予防_3")
        C(Of MaskedTextBox)(s, "mtb身長").Text = "160"
        C(Of MaskedTextBox)(s, "mtb体重").Text = "055"
        GetType(c予防_基本チェックリスト).GetMethod("クライアントForm_クリアClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(s, {Nothing, EventArgs.Empty})
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(False))
        Dim s2 As New c予防_基本チェックリスト
        s2.クライアントForm_Myプログラム開始()
        Dim d = DirectCast(s2.Getデータ_基本(), cデータ_予防_基本チェックリスト)
        Assert.Equal("|", d.身長 & "|" & d.体重)
    End Sub

    ''' <summary>A client's new 予防計画書 of 2024/8/1, saved.</summary>
    Private Shared Function SavedPreventionPlan(key As String) As c予防計画書_基本情報1
        SelectClient(key)
        Dim p As New c予防計画書_基本情報1
        p.クライアントForm_Myプログラム開始()
        p.InvokeClearData()
        p.Invoke新規作成時DataSet(#8/1/2024#, Nothing, "", Nothing)
        Assert.True(p.InvokeScreen2Data() AndAlso p.InvokeSaveData(True))
        Return p
    End Function

    ''' <summary>The basic checklist of a client whose 予防計画書 of 2024/8/1 is saved first.</summary>
    Private Shared Function NewBasicChecklist(key As String) As c予防_基本チェックリスト
        SavedPreventionPlan(key)
        Dim s As New c予防_基本チェックリスト
        s.クライアントForm_Myプログラム開始()
        Return s
    End Function

    ''' <summary>The progress-record print dialog: its groups and buttons lie inside the dialog, none over another.</summary>
    <Fact>
    Public Sub ProgressRecordPrintDialog_ControlsDoNotOverlap()
        Using d As New Dlg印刷_経過記録_居宅介護支援
            Dim cs = d.Controls.Cast(Of Control)().ToList()
            For Each a In cs
                Assert.True(d.ClientRectangle.Contains(a.Bounds), a.Name)
                For Each b In cs
                    If a IsNot b Then Assert.False(a.Bounds.IntersectsWith(b.Bounds), a.Name & " / " & b.Name)
                Next
            Next
        End Using
    End Sub

    ''' <summary>The care-plan TOP's counts: every figure stands in front of the unit beside it, and the progress-record total is high enough for its font (Mono draws no text that doesn't fit).</summary>
    <Fact>
    Public Sub CarePlanTop_FiguresShowWhole()
        Using f As New fサービス計画_TOP画面
            Dim g = Function(n As String) f.Controls.Find(n, True)(0)
            For Each p In {g("Panel25"), g("Panel14")}
                For Each n In p.Controls.OfType(Of Label)().Where(Function(l) l.TextAlign = ContentAlignment.MiddleRight)
                    For Each o In p.Controls.Cast(Of Control)().Where(Function(c) c IsNot n AndAlso c.Bounds.IntersectsWith(n.Bounds))
                        Assert.True(p.Controls.GetChildIndex(n) < p.Controls.GetChildIndex(o), n.Name & " / " & o.Name)
                    Next
                Next
            Next
            Assert.True(g("lbl要介護合計3").Height >= g("lbl要介護合計3").Font.Height)
        End Using
    End Sub

    ''' <summary>A new prevention plan made after a copied one in the same screen gets a blank checklist, not the copy's (the copy's sheets were saved under the new plan too).</summary>
    <Fact>
    Public Sub PreventionPlan1_NewPlanAfterCopyGetsBlankChecklist()
        Dim s = NewBasicChecklist("KY予防_4")
        C(Of MaskedTextBox)(s, "mtb身長").Text = "160"
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(False))
        Dim p As New c予防計画書_基本情報1
        p.クライアントForm_Myプログラム開始()
        p.Is複写 = True : p.Getデータ_基本().更新キー = "" : p.新規作成のデータ複写後の処理()
        Assert.True(p.InvokeScreen2Data() AndAlso p.InvokeSaveData(True))
        p.InvokeClearData()
        p.Invoke新規作成時DataSet(#9/1/2024#, Nothing, "", Nothing)
        Assert.True(p.InvokeScreen2Data() AndAlso p.InvokeSaveData(True))
        Dim rows = cデータ_基本.MakeList(Of cデータ_予防_基本チェックリスト)("T_サービス計画_予防_基本チェックリスト", "[FK_利用者] = 'KY予防_4'", "[計画書番号]", "")
        Assert.Equal("160|160|", String.Join("|", rows.Select(Function(r) r.身長)))
    End Sub

    ''' <summary>A new plan copied from a saved one, with a copied need row removed before it is saved: the saved plan keeps its row (the removed copy still held that row's key).</summary>
    <Fact>
    Public Sub CarePlan2_RowRemovedFromCopyStaysInTheSavedPlan()
        Dim plan = AddPlan1("KY計画_8")
        plan.計画書2_詳細行データ = {New cデータ_計画書2_詳細 With {.課題 = "一人で入浴できない"}}
        Assert.True(plan.SaveData(False))
        Dim copy = cデータ_基本.MakeList(Of cデータ_計画書_計画書1)("T_サービス計画_居宅_計画書1", "[FK_利用者] = 'KY計画_8'", "", "")(0)
        copy.Load計画書2_詳細行データ()
        copy.削除行データ = New List(Of cデータ_基本) From {copy.計画書2_詳細行データ(0)}
        copy.計画書2_詳細行データ = {}
        Assert.True(copy.SaveData(True))
        plan.Load計画書2_詳細行データ()
        Assert.Equal("一人で入浴できない", plan.計画書2_詳細行データ.Single().課題)
    End Sub

    ''' <summary>A sheet that deletes one related record along with itself (the base of the sheets that copy their related tables).</summary>
    Private Class SheetWithRelated
        Inherits Abstractデータ_計画書系_新規_複写_関連データ有
        Private ReadOnly rel As cデータ_基本
        Public Sub New(related As cデータ_基本)
            MyBase.New(Nothing, "T_サービス計画_予防_基本情報1")
            rel = related
        End Sub
        Public Overrides Function GetDataClassType() As Type
            Return Me.GetType()
        End Function
        Public Overrides Sub Create関連データリストインスタンス(argList As List(Of cデータ_基本))
        End Sub
        Public Overrides Function Load関連データリストAt複写時(argList As List(Of cデータ_基本), adoObj As cAdo) As Boolean
            Return True
        End Function
        Public Overrides Function Load関連データリストAt削除時(argList As List(Of cデータ_基本), adoObj As cAdo) As Boolean
            argList.Add(rel)
            Return True
        End Function
        Public Overrides Function 新規作成時の処理AtSaveDataLocked(adoObj As cAdo) As Boolean
            Return True
        End Function
    End Class

    ''' <summary>Deleting a sheet whose own row is already gone fails and leaves its related record in place.</summary>
    <Fact>
    Public Sub SheetWithRelated_FailedDeleteKeepsRelatedRecord()
        Dim ado = fc.AdoObj_Upd
        ado.ExecCmd("Insert Into [T_日常業務_食事摂取記録] ([更新キー],[FK_利用者]) Values ('22222222-0000-0000-0000-000000000022','KY関連_1')")
        Dim sheet As New SheetWithRelated(New cデータ_食事摂取 With {.SQL_Find = "[更新キー] = '22222222-0000-0000-0000-000000000022'"})
        ado.GetRs_Update(sheet.SQL_TblName, "[更新キー] = '00000000-0000-0000-0000-000000000000'")
        Assert.False(TelmeVikClientScreenTests.Answered(Function() sheet.DeleteData_Ado(ado)))
        Dim left As List(Of cデータ_食事摂取) = Nothing
        cデータ_食事摂取.Loadデータ(left, "KY関連_1")
        Assert.Single(left)
    End Sub

    ''' <summary>Sheet 2 of a plan whose second goal row runs onto the next page just after its period line still prints the goal's last line on the first page.</summary>
    <Fact>
    Public Sub CarePlan2_GoalLastLineKeptWhereRowBreaksAtPeriod()
        Dim plan = AddPlan1("KY計画_9")
        Dim lines = Function(n As Integer, head As String) String.Join(vbCrLf, Enumerable.Range(1, n).Select(Function(k) head & k))
        plan.計画書2_詳細行データ = {New cデータ_計画書2_詳細 With {.長期目標 = lines(10, "前")}, New cデータ_計画書2_詳細 With {.長期目標 = lines(17, "目標")}}
        Dim rpt As New rpt居宅サービス計画書2(plan)
        rpt.Run()
        Assert.Contains(rpt.Document.Pages(0).Items, Function(i) i.Text IsNot Nothing AndAlso i.Text.Contains("目標17"))
    End Sub

    ''' <summary>The evaluation sheet (予防計画書) of a client's new prevention plan of 2024/8/1, saved with the given rows.</summary>
    Private Shared Function EvaluationSheet(key As String, ParamArray rows As cデータ_予防サービス評価表_行()) As cデータ_予防計画書_サービス評価表
        Dim p = SavedPreventionPlan(key)
        EvaluationSheet = New cデータ_予防計画書_サービス評価表
        EvaluationSheet.LoadData("", String.Format("[FK_計画_基準] = '{0}'", DirectCast(p.Getデータ_基本(), cデータ_予防計画書_基本情報1).PK_計画_基準), "")
        EvaluationSheet.詳細行データ = rows
        Assert.True(EvaluationSheet.SaveData(False))
    End Function

    ''' <summary>The stored goal rows of an evaluation sheet, as 目標|達成.</summary>
    Private Shared Function EvaluationRows(sheet As cデータ_予防計画書_サービス評価表) As String
        Return String.Join(",", cデータ_基本.MakeList(Of cデータ_予防サービス評価表_行)("T_サービス計画_予防_サービス評価表02_詳細", String.Format("[FK_計画_基準] = '{0}'", sheet.FK_計画_基準), "", "").Select(Function(r) r.目標 & "|" & r.達成))
    End Function

    ''' <summary>The evaluation sheet screen of the selected client with its one row removed and, Yes on its question, the support plan's goals copied.</summary>
    Private Shared Function RemoveRowAndCopyGoals() As c予防計画書_サービス評価表
        Dim s As New c予防計画書_サービス評価表
        s.クライアントForm_Myプログラム開始()
        Dim panel = C(Of Myサービス評価表パネル)(s, "Myサービス評価表パネル1")
        panel.選択行 = CType(panel.画面_Pnl追加行.Controls(0), My詳細行_基本)
        s.btn行削除Click(C(Of Control)(s, "btn行削除"), EventArgs.Empty)
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub() Application.OpenForms.Cast(Of Form)().Where(Function(m) m.GetType().Name = "MessageBoxForm").ToList().ForEach(Sub(m) m.DialogResult = DialogResult.Yes)
            t.Start()
            GetType(c予防計画書_サービス評価表).GetMethod("クライアントForm_btn目標複写Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(s, {Nothing, EventArgs.Empty})
        End Using
        Return s
    End Function

    ''' <summary>Goals copied from the support plan onto the evaluation sheet after its rows are removed: the removed rows stay stored while the sheet is left unsaved, and go with its save (they were deleted as soon as the copy was confirmed).</summary>
    <Fact>
    Public Sub EvaluationSheet_GoalCopyRemovesOldRowsOnlyOnSave()
        Dim sheet = EvaluationSheet("KY評価_1", New cデータ_予防サービス評価表_行 With {.目標 = "前の目標"})
        Dim support As New cデータ_予防計画書_支援計画表
        support.LoadData("T_サービス計画_予防_支援計画表01_基本", String.Format("[FK_計画_基準] = '{0}'", sheet.FK_計画_基準), "")
        support.詳細_目標行データ = {New cデータ_予防支援計画_目標行 With {.目標 = "新しい目標"}}
        Assert.True(support.SaveData(False))
        Dim s = RemoveRowAndCopyGoals()
        Assert.Equal("前の目標|", EvaluationRows(sheet))
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(False))
        Assert.Equal("新しい目標|", EvaluationRows(sheet))
    End Sub

    ''' <summary>A row removed from the evaluation sheet before a goal copy that finds no goals in the support plan is shown again and stays stored after the save (it stayed queued and the save deleted it).</summary>
    <Fact>
    Public Sub EvaluationSheet_GoalCopyWithoutGoalsKeepsRow()
        Dim sheet = EvaluationSheet("KY評価_4", New cデータ_予防サービス評価表_行 With {.目標 = "前の目標"})
        Dim s = RemoveRowAndCopyGoals()
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(False))
        Assert.Equal("前の目標|", EvaluationRows(sheet))
    End Sub

    ''' <summary>Printing the evaluation sheet of a row marked 一部達成 and then saving it keeps 一部達成 stored (the print's padded text was written into the row and saved).</summary>
    <Fact>
    Public Sub EvaluationSheet_PrintThenSaveKeepsPartlyAchieved()
        Dim sheet = EvaluationSheet("KY評価_2", New cデータ_予防サービス評価表_行 With {.目標 = "買い物に行く", .達成 = "一部達成"})
        Dim plan = cデータ_基本.MakeList(Of cデータ_予防計画書_基本情報1)("T_サービス計画_予防_基本情報1", "[FK_利用者] = 'KY評価_2'", "", "")(0)
        sheet.PrintKeikakusyo(1, New List(Of List(Of c印刷_Cell)), plan)
        Assert.True(sheet.SaveData(False))
        Assert.Equal("買い物に行く|一部達成", EvaluationRows(sheet))
    End Sub

    ''' <summary>Saving the evaluation sheet when the records of an edited row and of a removed row are already gone (removed from another PC) reports failure and keeps the removed row queued (the save reported success and dropped the queue).</summary>
    <Fact>
    Public Sub EvaluationSheet_FailedRowSaveOrDeleteReported()
        Dim sheet = EvaluationSheet("KY評価_3", New cデータ_予防サービス評価表_行 With {.目標 = "一"}, New cデータ_予防サービス評価表_行 With {.目標 = "二"})
        Dim edited = sheet.詳細行データ(0), removed = sheet.詳細行データ(1)
        fc.AdoObj_Seq.ExecCmd(String.Format("Delete From [T_サービス計画_予防_サービス評価表02_詳細] Where [FK_計画_基準] = '{0}'", sheet.FK_計画_基準))
        edited.目標 = "一の改"
        sheet.詳細行データ = {edited}
        sheet.削除行データ = New List(Of cデータ_基本) From {removed}
        Assert.False(TelmeVikClientScreenTests.Answered(Function() sheet.SaveData(False)))
        Assert.Same(removed, sheet.削除行データ.Single())
    End Sub
End Class
