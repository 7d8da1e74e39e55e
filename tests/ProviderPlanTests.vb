Imports Xunit
Imports TelmeVik

''' <summary>The service-provider plans and records (provider mode of the care-plan tab) as the program joins them: client class, its form (off-screen), data class, SQL stand-in.</summary>
<Collection("008 database")>
Public Class ProviderPlanTests
    Private ReadOnly _fx As TelmeVikDbFixture

    Public Sub New(fx As TelmeVikDbFixture)
        _fx = fx
    End Sub

    ''' <summary>A new plan on a screen that numbers its plans: created on the date, its data read from the screen and saved.</summary>
    Private Shared Sub NewPlan(s As Abstract画面_基本_計画書関連, d As Date, Optional edit As Action = Nothing)
        s.クライアントForm_Myプログラム開始()
        s.InvokeClearData()
        s.Invoke新規作成時DataSet(d, Nothing, "", Nothing)
        s.InvokeData2Screen()
        If edit IsNot Nothing Then edit()
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(True))
    End Sub

    ''' <summary>The home-help basic-info page: its form binds the record's fields to controls that show them (it ended on a Boolean conversion of a text field); a new plan is numbered, saved, listed and read back.</summary>
    <Fact>
    Public Sub HomeHelpBasicInfo_NewPlanSavedAndReopened()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[有効フラグ]) Values ('KY提供_1','山田','花子','1')")
        End Using
        CarePlanTests.SelectClient("KY提供_1")
        Dim s As New c提供サービス計画書_基本情報_訪問介護計画書
        NewPlan(s, #6/1/2024#, Sub() CarePlanTests.C(Of TextBox)(s, "txt被保険者番号").Text = "0000123456")

        Dim s2 As New c提供サービス計画書_基本情報_訪問介護計画書
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal(1, CarePlanTests.C(Of ComboBox)(s2, "cmb計画作成日").Items.Count)
        Assert.Equal("0000123456", CarePlanTests.C(Of TextBox)(s2, "txt被保険者番号").Text)
        Assert.Equal(11, DirectCast(s2.Getデータ_基本(), Abstractデータ_提供サービス計画書_基本情報v5).サービス区分)
        ' After a save the screen brings the client's plan and visiting-nursing counts up to date (the client table lacked the nursing columns).
        s2.利用者リスト更新()
        Using c = _fx.Open(SqlServerFixture.Db)
            Dim r = SqlServerFixture.Rows(c, "Select [訪問介護計画書_最新作成番号],[訪問看護指示書_登録数] From [M_利用者_個人] Where [PK_利用者] = 'KY提供_1'").Rows(0)
            Assert.Equal(1, CInt(r(0)))
            Assert.Equal(0, CInt(r(1)))
        End Using
    End Sub

    ''' <summary>A saved basic-info page shows the creation date it saves in its 計画作成日 group (the group stood empty and the date box stood uncaptioned among the others).</summary>
    <Fact>
    Public Sub HomeHelpBasicInfo_CreationDateShownUnderItsCaption()
        AddClient("KY提供_3")
        NewPlan(New c提供サービス計画書_基本情報_訪問介護計画書, #6/3/2024#)
        Dim s As New c提供サービス計画書_基本情報_訪問介護計画書
        s.クライアントForm_Myプログラム開始()
        Dim d = CarePlanTests.C(Of MyDate)(s, "DateS計画変更日")
        Assert.Same(CarePlanTests.C(Of GroupBox)(s, "grp計画作成日"), d.Parent)
        Assert.Equal(#6/3/2024#, d._My日付)
    End Sub

    ''' <summary>The home-help plan is written for the client's home-help basic-info record and read back with it.</summary>
    <Fact>
    Public Sub HomeHelpPlan_SavedAndReopened()
        CarePlanTests.SelectClient("KY提供_2")
        NewPlan(New c提供サービス計画書_基本情報_訪問介護計画書, #6/1/2024#)
        Dim s As New c提供サービス計画書_訪問介護計画書
        s.クライアントForm_Myプログラム開始()
        Assert.Equal(1, CarePlanTests.C(Of ComboBox)(s, "cmb計画作成日").Items.Count)
        CarePlanTests.C(Of TextBox)(s, "txt長期目標").Text = "一人で買い物に行ける"
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(s.Getデータ_基本().更新キー = ""))

        Dim s2 As New c提供サービス計画書_訪問介護計画書
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal("一人で買い物に行ける", CarePlanTests.C(Of TextBox)(s2, "txt長期目標").Text)
    End Sub

    ''' <summary>The home-help plan prints from its page: the pages hold the plan under its title, with its goals and service content (nothing printed but the status record, the plan's table being taken for empty); a paragraph break typed in the content (a lone LF from the text box) prints as a break (both paragraphs were drawn in one line's cell).</summary>
    <Fact>
    Public Sub HomeHelpPlan_PrintsItsGoalsAndServiceContent()
        AddClient("KY提供_3", "Insert Into [M_初期値情報] ([レコード作成情報]) Select GetDate() Where Not Exists (Select 1 From [M_初期値情報])")
        NewPlan(New c提供サービス計画書_基本情報_訪問介護計画書, #6/1/2024#)
        Dim s As New c提供サービス計画書_訪問介護計画書
        s.クライアントForm_Myプログラム開始()
        CarePlanTests.C(Of TextBox)(s, "txt長期目標").Text = "一人で買い物に行ける"
        CarePlanTests.C(Of TextBox)(s, "txtサービス内容").Text = "買い物同行　６０分" & vbLf & "掃除　３０分"
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(s.Getデータ_基本().更新キー = ""))
        Dim texts = PrintJobTestsB.Preview(Sub() s.InvokePrintData())
        Assert.Contains("訪問介護計画書", texts)
        Assert.Contains("一人で買い物に行ける", texts)
        Assert.Contains("買い物同行　６０分", texts)
        Assert.Contains("掃除　３０分", texts)
    End Sub

    ''' <summary>The rehabilitation plan prints its entered items under the captions of its screen, grouped under the screen's tabs (a long caption wraps as a long text does), and not its keys (it printed a list of field names, keys first).</summary>
    <Fact>
    Public Sub RehabPlan_PrintsItemsUnderTheScreensCaptions()
        AddClient("KYリハ_1")
        Dim s As New cリハビリテーション実施計画書
        s.クライアントForm_Myプログラム開始()
        s.カテゴリ別共通リスト_Click("KYリハ_1")
        s.InvokeClearData()
        s.Invoke新規作成時DataSet(#6/1/2024#, Nothing, "", Nothing)
        s.InvokeData2Screen()
        Dim box = Function(f As String) s.PropData.ItemList.First(Function(i) i.DB_項目名 = f).画面_コントロール
        box("健康状態").Text = "脳梗塞後遺症"
        DirectCast(box("寝返り_自立_C"), CheckBox).Checked = True
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(True))
        Dim texts = PrintJobTestsB.Preview(Sub() s.InvokePrintData())
        Assert.Contains("健康状態・心身機能", texts)
        Assert.Equal("脳梗塞後遺症", texts(texts.IndexOf("健康状態（原因疾患") + 1))
        Assert.Equal("○", texts(texts.IndexOf("寝返り　自立　Ｃ") + 1))
        Assert.DoesNotContain(texts, Function(t) t.Contains("FK_利用者") OrElse t.Contains("登録seq番号") OrElse t = "KYリハ_1")
    End Sub

    ''' <summary>The rehabilitation plan's 合併疾患・コントロール状態 is saved, shown again and printed (its table and data class lacked the column, so the box was bound to nothing).</summary>
    <Fact>
    Public Sub RehabPlan_ComplicationsSavedReopenedAndPrinted()
        AddClient("KYリハ_2")
        Dim s As New cリハビリテーション実施計画書
        s.クライアントForm_Myプログラム開始()
        s.カテゴリ別共通リスト_Click("KYリハ_2")
        s.InvokeClearData()
        s.Invoke新規作成時DataSet(#6/1/2024#, Nothing, "", Nothing)
        s.InvokeData2Screen()
        s.PropData.ItemList.First(Function(i) i.DB_項目名 = "合併疾患・コントロール状態").画面_コントロール.Text = "糖尿病（内服で安定）"
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(True))
        Dim s2 As New cリハビリテーション実施計画書
        s2.クライアントForm_Myプログラム開始()
        s2.カテゴリ別共通リスト_Click("KYリハ_2")
        Assert.Equal("糖尿病（内服で安定）", s2.PropData.ItemList.First(Function(i) i.DB_項目名 = "合併疾患・コントロール状態").画面_コントロール.Text)
        Assert.Contains("糖尿病（内服で安定）", PrintJobTestsB.Preview(Sub() s2.InvokePrintData()))
    End Sub

    ''' <summary>The pharmacist's medical-information sheet opens on its month list (read from its table) and, having no 新規 button, takes the client and month of the selected month for a new sheet.</summary>
    <Fact>
    Public Sub PharmacistInfoSheet_OpensWithTheSelectedMonthsKeys()
        CarePlanTests.SelectClient("KY療養_1")
        Dim s As New c居宅療養管理指導計画書_診療情報提供書
        s.クライアントForm_Myプログラム開始()
        Dim month = DirectCast(DirectCast(s.Getフォーム_クライアント().Controls.Find("cmb計画作成日", True)(0), ComboBox).SelectedItem, _請求viewer.cComboData)
        Dim d = DirectCast(s.Getデータ_基本(), cデータ_居宅療養管理指導計画書_診療情報提供書)
        Assert.Equal("KY療養_1", d.FK_利用者)
        Assert.Equal(month.内部キー, d.対象年月)
    End Sub

    ''' <summary>The doctor's letter to the care manager reads its "other services" tick into its own field and its text boxes into text fields (they were ticks bound to text fields, the text box to the tick's field; a hidden box held the other-services text's field).</summary>
    <Fact>
    Public Sub DoctorLetter_TickAndTextReadIntoTheirFields()
        CarePlanTests.SelectClient("KY療養_2")
        Dim s As New c療養管理_支援向け診療情報提供書
        s.クライアントForm_Myプログラム開始()
        s.InvokeClearData()
        CarePlanTests.C(Of CheckBox)(s, "chkその他").Checked = True
        CarePlanTests.C(Of TextBox)(s, "txtその他_内容").Text = "配食"
        CarePlanTests.C(Of Control)(s, "tb2").Text = "骨粗鬆症"
        Assert.True(s.InvokeScreen2Data())
        Dim d = DirectCast(s.Getデータ_基本(), cデータ_療養管理_支援向け診療情報提供書)
        Assert.True(d.介護サービス_その他)
        Assert.Equal("配食", d.介護サービス_その他_内容)
        Assert.Equal("骨粗鬆症", d.傷病名)
    End Sub

    ''' <summary>The letter's choices read into the values its print circles, each item on its own (every choice stood in one group, so a choice cleared all others), and the physician box into the physician (it held the recipient's contact).</summary>
    <Fact>
    Public Sub DoctorLetter_ChoicesReadIntoTheirFields()
        CarePlanTests.SelectClient("KY療養_4")
        Dim s As New c療養管理_支援向け診療情報提供書
        s.クライアントForm_Myプログラム開始()
        s.InvokeClearData()
        For Each n In {"rb寝たきり度_B1", "rb自立度_Ⅱa", "rb移動_一部介助", "rb食事_自立", "rb訪問診療_有", "rb血圧_なし"}
            CarePlanTests.C(Of RadioButton)(s, n).Checked = True
        Next
        CarePlanTests.C(Of ComboBox)(s, "cmb担当者").Text = "佐藤 一郎"
        Assert.True(s.InvokeScreen2Data())
        Dim d = DirectCast(s.Getデータ_基本(), cデータ_療養管理_支援向け診療情報提供書)
        Assert.Equal({"B1", "Ⅱa", "一部介助", "自立", "有", "特になし", "佐藤 一郎", ""}, {d.寝たきり度, d.日常生活自立度, d.ADL_移動, d.ADL_食事, d.訪問診療_有無, d.留意事項_血圧_有無, d.医師名, d.送付先担当者})
    End Sub

    ''' <summary>A longer text grows its section box, the group the screen sizes around it, and moves the next groups down (the boxes stood on the form, outside their groups).</summary>
    <Fact>
    Public Sub DoctorLetter_GroupGrowsWithItsBox()
        CarePlanTests.SelectClient("KY療養_5")
        Dim s As New c療養管理_支援向け診療情報提供書
        s.クライアントForm_Myプログラム開始()
        Dim tb = CarePlanTests.C(Of Control)(s, "tb10_1").Parent, gb = CarePlanTests.C(Of GroupBox)(s, "gb10_1"), h = gb.Height
        tb.Text = String.Join(vbCrLf, Enumerable.Repeat("血圧", 12))
        Assert.Same(gb, tb.Parent)
        Assert.True(gb.Height > h AndAlso tb.Bottom < gb.Height)
        Assert.True(CarePlanTests.C(Of GroupBox)(s, "gb10_2").Top > gb.Bottom)
        Assert.True(CarePlanTests.C(Of GroupBox)(s, "gb8").Top > CarePlanTests.C(Of GroupBox)(s, "gb10").Bottom)
    End Sub

    ''' <summary>The doctor's letter saves what is typed into its visible section boxes (they had no field; hidden duplicates held the fields).</summary>
    <Fact>
    Public Sub DoctorLetter_SectionBoxesReadIntoTheirFields()
        CarePlanTests.SelectClient("KY療養_3")
        Dim s As New c療養管理_支援向け診療情報提供書
        s.クライアントForm_Myプログラム開始()
        s.InvokeClearData()
        Dim boxes = {"tb6", "tb8", "tb9", "tb10_1", "tb10_5"}
        For Each b In boxes
            CarePlanTests.C(Of Control)(s, b).Text = b
        Next
        Assert.True(s.InvokeScreen2Data())
        Dim d = DirectCast(s.Getデータ_基本(), cデータ_療養管理_支援向け診療情報提供書)
        Assert.Equal(boxes, {d.変化, d.問題点等, d.一言アドバイス, d.留意事項_血圧, d.留意事項_その他})
    End Sub

    ''' <summary>Each new attending physician's opinion gets the next plan key over its table (the key was read from a column the table does not have).</summary>
    <Fact>
    Public Sub PhysicianOpinion_EachNewOneGetsTheNextKey()
        CarePlanTests.SelectClient("KY意見_1")
        Dim s As New c主治医意見書
        NewPlan(s, #6/1/2024#)
        Dim first = DirectCast(s.Getデータ_基本(), cデータ_主治医意見書).FK_計画基準
        Dim s2 As New c主治医意見書
        NewPlan(s2, #7/1/2024#)
        Assert.Equal(first + 1, DirectCast(s2.Getデータ_基本(), cデータ_主治医意見書).FK_計画基準)
        Dim s3 As New c主治医意見書
        s3.クライアントForm_Myプログラム開始()
        Assert.Equal(2, CarePlanTests.C(Of ComboBox)(s3, "cmb計画作成日").Items.Count)
    End Sub

    ''' <summary>The welfare-equipment plan loads its multi-line boxes (their line count came from user32) and is saved and read back, the consultation typed on its 相談内容 tab too (the tab stood empty; its boxes stood on 介護環境, bound to no column).</summary>
    <Fact>
    Public Sub WelfareEquipmentPlan_SavedAndReopened()
        CarePlanTests.SelectClient("KY用具_1")
        Dim s As New cサービス計画_提供サービス計画書_福祉用具
        NewPlan(s, #6/1/2024#, Sub()
                                   CarePlanTests.C(Of TextBox)(s, "txt福祉用具利用目標").Text = "歩行器で屋内を移動する"
                                   CarePlanTests.C(Of TextBox)(s, "txtご相談内容").Text = "歩行が不安定で転倒が心配"
                               End Sub)
        Dim s2 As New cサービス計画_提供サービス計画書_福祉用具
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal("歩行器で屋内を移動する", CarePlanTests.C(Of TextBox)(s2, "txt福祉用具利用目標").Text)
        Dim box = CarePlanTests.C(Of TextBox)(s2, "txtご相談内容")
        Assert.Equal("歩行が不安定で転倒が心配", box.Text)
        Assert.Same(CarePlanTests.C(Of TabPage)(s2, "Tab相談内容"), box.Parent)
    End Sub

    ''' <summary>The visiting-nursing month list holds no empty entry once more than a hundred months lie between April 2012 and today.</summary>
    <Fact>
    Public Sub VisitingNursingMonthList_HasNoEmptyEntry()
        CarePlanTests.SelectClient("KY看護_1")
        Dim months = New c提供サービス計画書_訪問看護指示書().makeCmb対象年月()
        Assert.Equal(100, months.Length)
        Assert.DoesNotContain(Nothing, months)
    End Sub

    ''' <summary>The visiting-nursing report screen opens and clears (its data class held a public constant that clearing tried to set).</summary>
    <Fact>
    Public Sub VisitingNursingReport_Opens()
        CarePlanTests.SelectClient("KY看護_2")
        Dim s As New c提供サービス計画書_訪問看護報告書
        s.クライアントForm_Myプログラム開始()
        s.InvokeClearData()
        Assert.Equal("", s.Getデータ_基本().更新キー)
    End Sub

    ''' <summary>The basic-info page keeps the emergency contact's address and the physician's hospital typed into it (those boxes were bound to no field).</summary>
    <Fact>
    Public Sub BasicInfo_EmergencyAddressAndHospitalSavedAndReopened()
        CarePlanTests.SelectClient("KY提供_3")
        Dim s As New c提供サービス計画書_基本情報_訪問看護
        NewPlan(s, #6/1/2024#, Sub()
                                   CarePlanTests.C(Of TextBox)(s, "txt緊急住所").Text = "港町1-2"
                                   CarePlanTests.C(Of MyHistoryCombo)(s, "MyHistoryCombo1")._Myデータ取得または設定 = "港病院"
                               End Sub)
        Dim s2 As New c提供サービス計画書_基本情報_訪問看護
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal("港町1-2", CarePlanTests.C(Of TextBox)(s2, "txt緊急住所").Text)
        Assert.Equal("港病院", CarePlanTests.C(Of MyHistoryCombo)(s2, "MyHistoryCombo1")._Myデータ取得または設定)
    End Sub

    ''' <summary>The visiting-nursing plan's treatment rows are written under their plan and read back (their table lacked the columns the plan writes and reads: the plan stopped on an error box).</summary>
    <Fact>
    Public Sub VisitingNursingPlan_TreatmentRowsSavedAndReadBack()
        CarePlanTests.SelectClient("KY看護_3")
        Dim d As New cデータ_提供サービス計画書_訪問看護計画書()
        d._pCls処置の内容リスト.Add(New cデータ_提供サービス計画書_訪問看護計画書_処置の内容(Guid.NewGuid().ToString(), "褥瘡の処置", "ガーゼ", "1日2枚", 0) With {._IsUpdate = True})
        Assert.True(d.SaveData(True))
        Dim d2 As New cデータ_提供サービス計画書_訪問看護計画書() With {.FK_利用者 = "KY看護_3", .PK_計画書基準 = d.PK_計画書基準}
        d2.s_Load処置の内容()
        Assert.Equal("ガーゼ", Assert.Single(d2._pCls処置の内容リスト).p衛生材料等)
    End Sub

    ''' <summary>The visiting-nursing plan prints a paragraph break typed in a problem (a lone LF from the text box) as two lines of its cell (this print wraps with the viewer's string helper, which broke only on CRLF).</summary>
    <Fact>
    Public Sub VisitingNursingPlan_ProblemParagraphsPrintAsTwoLines()
        Dim d As New cデータ_提供サービス計画書_訪問看護計画書()
        d._pCls問題点解決策リスト.Add(New cデータ_提供サービス計画書_訪問看護計画書_問題点解決策(Guid.NewGuid().ToString(), #6/1/2024#, "転倒の恐れ" & vbLf & "服薬忘れ", "見守り", "", 0))
        Dim page As New List(Of c印刷_Cell)
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell)) From {page}
        d.PrintKeikakusyo(New cデータ_提供サービス計画書_基本情報_訪問看護, 2000, page, 0, 0, 0, True, False)
        Dim texts = m印刷処理.PrintDataListOfList.SelectMany(Function(p) p).Select(Function(c) c.Text1).ToList()
        Assert.Contains("転倒の恐れ", texts)
        Assert.Contains("服薬忘れ", texts)
    End Sub

    ''' <summary>A doctor's instruction keeps its condition text (bound to a column name its data class does not spell) and joins the instruction list the print reads once saved.</summary>
    <Fact>
    Public Sub VisitingNursingInstruction_ConditionSavedAndListedForPrint()
        CarePlanTests.SelectClient("KY看護_4")
        NewPlan(New c提供サービス計画書_基本情報_訪問看護, #6/1/2024#)
        Dim s As New c提供サービス計画書_訪問看護指示書
        s.クライアントForm_Myプログラム開始()
        s.InvokeClearData()
        s.NewDate = #6/1/2024#
        s.pBase基本情報 = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_基本)("T_サービス計画_提供_基本情報", "[FK_利用者] = 'KY看護_4'", "", "")(0)
        s.InvokeData2Screen()
        CarePlanTests.C(Of Control)(s, "Ttxt3病状治療状態").Text = "安定している"
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(True))
        Assert.Single(s.mShizisyoList)
        Dim s2 As New c提供サービス計画書_訪問看護指示書
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal("安定している", CarePlanTests.C(Of Control)(s2, "Ttxt3病状治療状態").Text)
    End Sub

    ''' <summary>A client entered in the database and loaded into the program's client cache.</summary>
    Private Sub AddClient(key As String, ParamArray more As String())
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[有効フラグ]) Values ('" & key & "','森','一子','1')")
            For Each m In more
                SqlServerFixture.Run(c, m)
            Next
        End Using
        mCashManager.ReloadCashData(True)
        CarePlanTests.SelectClient(key)
    End Sub

    ''' <summary>A new basic-info page's copy step (複写) fills the insured number and care level from the client's latest card (it asked for the card in force on 2100/01/01, which none is).</summary>
    <Fact>
    Public Sub BasicInfo_CopyTakesTheClientsLatestCard()
        AddClient("KY複写_1", "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[PK_被保険者証],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了],[表示_有効期間_開始],[表示_有効期間_終了]) Values ('KY複写_1','HKF1','131011','0000077777','要介護２','2024/04/01','2027/03/31','2024/04/01','2027/03/31')")
        Dim s As New c提供サービス計画書_基本情報_訪問介護計画書
        s.クライアントForm_Myプログラム開始()
        TelmeVikClientScreenTests.Answered(Function()
                                               s.新規作成時の処理()
                                               Return True
                                           End Function)
        Assert.Equal("0000077777", CarePlanTests.C(Of TextBox)(s, "txt被保険者番号").Text)
        Assert.Equal("要介護２", CarePlanTests.C(Of ComboBox)(s, "Cmb要介護度").Text)
    End Sub

    ''' <summary>A client with no medical-insurance card gets the card error, not a date overflow, when the visiting-nursing report reads the month's visit days (the day before the empty card start ended the program).</summary>
    <Fact>
    Public Sub NursingReportVisitDays_ClientWithoutMedicalCard()
        AddClient("KY看護_5")
        Dim r = c医療_請求_利用者情報.get対象保険証(mCashManager.Get利用者情報("KY看護_5"), #12/1/2026#, New cデータ_利用者_医療保険_被保)
        Assert.StartsWith("被保険者証が存在しません", Assert.Single(r).ErrMsg)
    End Sub

    ''' <summary>A day-rehab basic info saved is listed with its number and date, read from the client row its save writes (they were read from the plan page's table, empty until that page is saved).</summary>
    <Fact>
    Public Sub DayRehabBasicInfo_ListedWithItsNumberAndDate()
        AddClient("KY通リ_1")
        Dim s As New c提供サービス計画書_基本情報_通所リハビリ
        NewPlan(s, #6/1/2024#)
        s.利用者リスト更新()
        mCashManager.ReloadCashData(True)
        Dim r = mCashManager.Get利用者情報("KY通リ_1")
        Assert.Equal(1, r.K_通所リハビリ計画書_最新作成番号)
        Assert.Equal(#6/1/2024#, r.K_通所リハビリ計画書_最新作成日)
    End Sub
    ''' <summary>On the provider-plan list a click on a client's row (through the list control's row button) selects that client for the print.</summary>
    <Fact>
    Public Sub ProviderPlanList_RowClickSelectsTheClient()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[有効フラグ]) Values ('KY提供_9','山田','花子','1');Update [K_管理情報] Set [利用者_基本_更新日] = GetDate()")
        End Using
        mCashManager.ReloadCashData(True)
        CarePlanTests.SelectClient("")
        fc.IniColor = New _請求viewer.cIniFile("Color.Ini")
        GetType(fc).Assembly.GetType("TelmeVik.Run").GetField("MinorNo").SetValue(Nothing, en.タブシート_番号.提供サービス計画書_一覧)
        Dim s As New c一覧表示_サービス計画_提供サービス計画
        s.クライアントForm_Myプログラム開始()
        Dim lb = DirectCast(s.Getフォーム_クライアント().Controls.Find("My一覧SelectList1", True)(0), My一覧SelectList)
        Dim key = lb.List(0).内部キー
        Assert.StartsWith("KY", key)
        Dim grad = lb.Controls.Find("MyGradSelectList1", True)(0)
        Dim row = grad.Controls.Find("MyButton1", True)(0)
        GetType(MyGradSelectList).GetMethod("ComMyButton_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grad, {row, EventArgs.Empty})
        Assert.Equal(key, CStr(GetType(fc).Assembly.GetType("TelmeVik.mFirstCare_共通情報").GetProperty("Selected利用者Key").GetValue(Nothing)))
        GetType(fc).Assembly.GetType("TelmeVik.Run").GetField("MinorNo").SetValue(Nothing, en.タブシート_番号.TOP)
    End Sub
    ''' <summary>On the assessment and care-plan lists (一覧表示) the second client's row is clicked: the list is as tall as its rows, so the row is shown whole and the client is selected for the screens and the print buttons (the 150×20 box held one row).</summary>
    <Fact>
    Public Sub AssessmentAndCarePlanLists_SecondRowSelectsItsClient()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[有効フラグ]) Values ('KY一覧_1','青木','一郎','1'),('KY一覧_2','井上','二郎','1');Update [K_管理情報] Set [利用者_基本_更新日] = GetDate()")
        End Using
        mCashManager.ReloadCashData(True)
        fc.IniColor = New _請求viewer.cIniFile("Color.Ini")
        For Each s As c一覧表示_基本クラス In {CType(New cアセスメント_一覧表示, c一覧表示_基本クラス), New c一覧表示_サービス計画_居宅サービス計画}
            CarePlanTests.SelectClient("")
            s.クライアントForm_Myプログラム開始()
            Dim lb = s.画面_SelectList
            Dim grad = lb.Controls.Find("MyGradSelectList1", True)(0)
            Dim rows = grad.Controls.Find("Panel1", True)(0)
            Dim row = rows.Controls.OfType(Of MyButton)().Single(Function(b) b.Bounds.Contains(20, 25) AndAlso b.Bottom <= rows.Height)
            GetType(MyGradSelectList).GetMethod("ComMyButton_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grad, {row, EventArgs.Empty})
            Dim key = lb.List(1).内部キー
            Assert.StartsWith("KY", key)
            Assert.Equal(key, CStr(GetType(fc).Assembly.GetType("TelmeVik.mFirstCare_共通情報").GetProperty("Selected利用者Key").GetValue(Nothing)))
        Next
    End Sub
    ''' <summary>A new welfare-equipment plan keeps the creation date chosen for it and the card's care level and period (those boxes carried no column, so the plan was saved undated, listed and printed as 2000/01/01).</summary>
    <Fact>
    Public Sub WelfareEquipmentPlan_KeepsItsCreationDate()
        AddClient("KY用具_2", "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[PK_被保険者証],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了],[表示_有効期間_開始],[表示_有効期間_終了]) Values ('KY用具_2','HKY2','131011','0000088888','要介護１','2024/04/01','2027/03/31','2024/04/01','2027/03/31')")
        Dim s As New cサービス計画_提供サービス計画書_福祉用具
        s.クライアントForm_Myプログラム開始()
        s.InvokeClearData()
        s.NewDate = #12/15/2026#
        s.新規作成時の処理()
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(True))
        Dim s2 As New cサービス計画_提供サービス計画書_福祉用具
        s2.クライアントForm_Myプログラム開始()
        Dim d = DirectCast(s2.Getデータ_基本(), cデータ_サービス計画_提供サービス計画書_福祉用具)
        Assert.Equal(#12/15/2026#, d.作成日)
        Assert.Equal("要介護１", d.介護度)
        Assert.Equal(#3/31/2027#, d.認定期間_終了_年月日)
    End Sub

    ''' <summary>A staff member ticked as 福祉用具専門相談員 on the staff screen's 福祉用具貸与 page is offered as the welfare-equipment plan's 作成者, chosen, saved and shown again (the box stored him as サービス提供責任者: the list stayed empty and the plan's author NULL).</summary>
    <Fact>
    Public Sub WelfareEquipmentPlan_AuthorIsAStaffMemberTickedAsSpecialist()
        Dim st As New c登録_職員画面
        st.InvokeClearData()
        CarePlanTests.C(Of TextBox)(st, "txt職員コード").Text = "000017"
        CarePlanTests.C(Of TextBox)(st, "txt姓").Text = "福祉" : CarePlanTests.C(Of TextBox)(st, "txt名").Text = "花子"
        CarePlanTests.C(Of TextBox)(st, "txt姓_かな").Text = "ふくし" : CarePlanTests.C(Of TextBox)(st, "txt名_かな").Text = "はなこ"
        CarePlanTests.C(Of CheckBox)(st, "CheckBox103").Checked = True
        Assert.True(TelmeVikClientScreenTests.Answered(Function() st.InvokeScreen2Data() AndAlso st.IsDataOK(True) AndAlso st.InvokeSaveData(True)))
        AddClient("KY用具_5")
        Dim s As New cサービス計画_提供サービス計画書_福祉用具
        Dim author = DirectCast(s.Getフォーム_クライアント().Controls.Find("ComboBox1", True).First(Function(x) x.Parent.Name = "grp福祉用具専門相談員"), ComboBox)
        NewPlan(s, #6/1/2024#, Sub() author.SelectedItem = author.Items.Cast(Of _請求viewer.cComboData)().First(Function(i) i.内部キー = "000017"))
        Dim s2 As New cサービス計画_提供サービス計画書_福祉用具
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal("福祉 花子", s2.Getフォーム_クライアント().Controls.Find("ComboBox1", True).First(Function(x) x.Parent.Name = "grp福祉用具専門相談員").Text)
    End Sub

    ''' <summary>As 保存 does: both row lists read back into the plan, then the plan saved; the screen opened again on it.</summary>
    Private Shared Function SavedAndReopened(s As cサービス計画_提供サービス計画書_福祉用具) As cサービス計画_提供サービス計画書_福祉用具
        For Each rows In {"選定福祉用具_行InvokeScreen2Data", "課題と目標_行InvokeScreen2Data"}
            GetType(cサービス計画_提供サービス計画書_福祉用具).GetMethod(rows, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(s, Nothing)
        Next
        Assert.True(s.InvokeScreen2Data() AndAlso s.InvokeSaveData(True))
        Dim s2 As New cサービス計画_提供サービス計画書_福祉用具
        s2.クライアントForm_Myプログラム開始()
        Return s2
    End Function

    ''' <summary>行追加 → 白紙の行を追加する closes the chooser and adds a blank row (the row's line-limited boxes were counted one line too many under Mono, so their trimming never ended and the program froze); the plan with two rows is saved and read back.</summary>
    <Fact>
    Public Sub WelfareEquipmentPlan_BlankRowsAddedSavedAndReopened()
        AddClient("KY用具_3")
        Dim asm = GetType(c画面_基本).Assembly
        If asm.GetType("TelmeVik.Run").GetField("用具貸与リストForm").GetValue(Nothing) Is Nothing Then asm.GetType("TelmeVik.m用具貸与リスト").GetMethod("用具貸与リスト_Init").Invoke(Nothing, {New ComboBox})
        ' The screen runs on a thread of its own, so that a chooser whose OK never returns fails the test.
        Dim failure As Exception = Nothing
        Dim screen As New Threading.Thread(
            Sub()
                Try
                    Dim s As New cサービス計画_提供サービス計画書_福祉用具
                    asm.GetType("TelmeVik.Run").GetField("クライアントClass").SetValue(Nothing, s) ' the screen shown, as the sheet button makes it
                    s.クライアントForm_Myプログラム開始()
                    s.InvokeClearData()
                    s.NewDate = #12/15/2026#
                    s.新規作成時の処理()
                    For Each reason In {"歩行器", "車いす"}
                        GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(CarePlanTests.C(Of Button)(s, "btn行追加"), {EventArgs.Empty}) ' the form is off-screen: PerformClick needs it shown
                        CType(PrintJobTests.Friendly(Application.OpenForms.OfType(Of Dlgサービス計画_提供サービス計画書_福祉用具_選定福祉用具選択)().Single(), "OK_Button"), Button).PerformClick()
                        Assert.Empty(Application.OpenForms.OfType(Of Dlgサービス計画_提供サービス計画書_福祉用具_選定福祉用具選択)())
                        Dim rows = CarePlanTests.C(Of TableLayoutPanel)(s, "Tbl選定福祉用具一覧").Controls
                        rows(rows.Count - 1).Controls.Find("Txt選定理由", True)(0).Text = reason
                    Next
                    Dim s2 = SavedAndReopened(s)
                    Assert.Equal({"歩行器", "車いす"}, CarePlanTests.C(Of TableLayoutPanel)(s2, "Tbl選定福祉用具一覧").Controls.Cast(Of Control)().Select(Function(r) r.Controls.Find("Txt選定理由", True)(0).Text))
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub) With {.IsBackground = True}
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        Assert.True(screen.Join(60000), "白紙の行を追加する did not return")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>課題・目標 → 行追加 adds a row with the cursor in its 課題; two rows typed are saved and read back (the row's Enter selected 課題 again before the focus had moved, which under Mono raised the row's Enter again without end: the program died of a stack overflow).</summary>
    <Fact>
    Public Sub WelfareEquipmentPlan_IssueRowsAddedWithTheCursorInTheIssue()
        AddClient("KY用具_4")
        Dim s As New cサービス計画_提供サービス計画書_福祉用具
        s.クライアントForm_Myプログラム開始()
        s.Getフォーム_クライアント().Show()
        PharmacistTests.AnswerNew(Sub() s.Click_新規ボタン(Nothing, Nothing))
        CarePlanTests.C(Of TabControl)(s, "Tab福祉用具計画書").SelectedTab = CarePlanTests.C(Of TabPage)(s, "Tab課題目標")
        Dim add = CarePlanTests.C(Of Button)(s, "btn課題目標_行追加")
        add.Focus()
        ' Each time the row is entered again the button is left again: a bound there turns the endless re-entry into a failure.
        Dim leaves = 0
        AddHandler add.Leave, Sub()
                                  leaves += 1
                                  If leaves > 10 Then Throw New InvalidOperationException("the new row is entered again and again")
                              End Sub
        Dim rows = CarePlanTests.C(Of TableLayoutPanel)(s, "Tbl課題と目標一覧").Controls
        For Each issue In {"歩行が不安定", "入浴時の立ち上がりが困難"}
            add.PerformClick()
            Dim txt = rows(rows.Count - 1).Controls.Find("Txt課題", True)(0)
            Assert.True(txt.Focused)
            txt.Text = issue
        Next
        Dim s2 = SavedAndReopened(s)
        Assert.Equal({"歩行が不安定", "入浴時の立ち上がりが困難"}, CarePlanTests.C(Of TableLayoutPanel)(s2, "Tbl課題と目標一覧").Controls.Cast(Of Control)().Select(Function(r) r.Controls.Find("Txt課題", True)(0).Text))
    End Sub

    ''' <summary>The functional-training print's right-aligned captions (作成者氏名：, 作成年月日：) end in full-width spaces that leave room for the author and date printed beside them: the print's measure counts those spaces (it dropped them, and the caption stood over the name).</summary>
    <Fact>
    Public Sub FunctionalTrainingHeader_CaptionLeavesRoomForTheAuthor()
        Using bmp As New System.Drawing.Bitmap(10, 10), g = System.Drawing.Graphics.FromImage(bmp), f As New System.Drawing.Font("ＭＳ ゴシック", 9)
            Dim bare As Single = fc.gグラフィック関係_印刷専用.calc文字列_高さと幅(g, "作成者氏名：", f).Width
            Dim padded As Single = fc.gグラフィック関係_印刷専用.calc文字列_高さと幅(g, "作成者氏名：　　　　　　　　　　", f).Width
            Assert.InRange(padded, bare * 2, bare * 3)
        End Using
    End Sub

    ''' <summary>The visiting-nursing plan's tables with 5 lines or fewer left on the first page: they start on the next page, and a record longer than the room there is cut to the lines that fit, its rest going on (the cut looked at the empty first page and the print ended in a null reference).</summary>
    <Fact>
    Public Sub VisitingNursingPlan_TableStartingOnTheNextPageSplitsALongRecord()
        Dim record As New m印刷処理.c複数行 With {.本文 = Enumerable.Range(0, 11).Select(Function(i) If(i = 0, "", "行" & i)).ToArray()}
        Dim pages = m印刷処理.f_Make看護計画書_薬剤などXXリスト_改ページ対応(New List(Of List(Of m印刷処理.c複数行)) From {New List(Of m印刷処理.c複数行) From {record}}, 0, 3, 8, 1)
        Assert.Null(pages(0))
        Assert.Equal({"行1", "行2", "行3", "行4"}, pages(1)(0).本文.Skip(1).ToArray())
        Assert.Equal("行5", pages(2)(0).本文(1))
    End Sub
End Class
