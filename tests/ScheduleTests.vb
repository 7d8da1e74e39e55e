Imports Xunit
Imports TelmeVik

''' <summary>Monthly schedules (予定管理) and actuals (実績管理) as the program stores them: the monthly data class, its SQL and the month-unit tables.</summary>
<Collection("008 database")>
Public Class ScheduleTests
    Private ReadOnly _fx As TelmeVikDbFixture

    Public Sub New(fx As TelmeVikDbFixture)
        _fx = fx
    End Sub

    ''' <summary>A visit entered for a client's month is written by the monthly data class under its plan (or actual) main and read back by the query the schedule screen loads the month with.</summary>
    <Theory>
    <InlineData("T_予定管理_居宅月間", "T_予定管理_月単位情報", "PK_プラン_メイン", "ケアプラン_対象年月", "ケアプラン_状態", en.プランまたは実績.プラン)>
    <InlineData("T_実績管理_居宅_月間", "T_実績管理_月単位情報", "PK_実績_メイン", "実績_対象年月", "実績_状態", en.プランまたは実績.実績)>
    Public Sub MonthlyVisit_SavedAndReadBackByMonthQuery(tbl As String, tblMain As String, pk As String, ym As String, st As String, type As en.プランまたは実績)
        Dim client = "SCH" & CInt(type)
        Dim main = client & "_202612_0"
        Using c = _fx.Open(SqlServerFixture.Db)
            Dim cmd = c.CreateCommand()
            cmd.CommandText = "Insert Into [M_利用者_個人] ([PK_利用者],[FK_利用者],[姓],[名],[氏名],[姓_ﾌﾘｶﾞﾅ],[名_ﾌﾘｶﾞﾅ],[有効フラグ]) Values (@k,@k,'予定','一郎','予定 一郎','ﾖﾃｲ','ｲﾁﾛｳ','1');" &
                String.Format("Insert Into [{0}] ([{1}],[FK_利用者],[{2}],[{3}]) Values (@m,@k,202612,'確定')", tblMain, pk, ym, st)
            cmd.Parameters.AddWithValue("@k", client) : cmd.Parameters.AddWithValue("@m", main)
            cmd.ExecuteNonQuery()
        End Using

        Dim d As New c月間DB_データ With {.FK_利用者 = client, .FK_XXメイン = main, .対象_サービス種類 = "11", .FK_サービス事業所 = "1370000011_0",
            .サービス開始日時 = #12/8/2026 10:00:00 AM#, .サービス終了日時 = #12/8/2026 11:00:00 AM#}
        ' Written as the schedule screen's save does, inside the lock's transaction (mLock.LockDB).
        Dim upd = fc.AdoObj_Upd
        upd.BeginTransaction()
        upd.GetRs_Update(tbl, "[更新キー] Is Null")
        upd.Append()
        d.SaveData_Ado(upd, type)
        upd.Update()
        upd.CommitTransaction()

        Dim ado = fc.AdoObj_Seq
        ado.GetRs(c月間DB_データ.MakeSQL_月間スケジュール(tbl, client, 202612, " <> '試算'"))
        Assert.False(ado.EOF)
        Dim r As New c月間DB_データ
        r.LoadData_Ado(ado, type)
        Assert.Equal(11, r.Intサービス種類)
        Assert.Equal(#12/8/2026 10:00:00 AM#, r.サービス開始日時)
        Assert.Equal("1370000011_0", r.FK_サービス事業所)
        Assert.Equal(main, r.FK_XXメイン)
        Assert.StartsWith(main & "_", r.PK_XX居宅月間)
    End Sub

    Private Shared ReadOnly Asm As Reflection.Assembly = GetType(c画面_基本).Assembly

    ''' <summary>A program form by name (most are not public), made as the screens make it.</summary>
    Private Shared Function NewForm(name As String) As Form
        Return DirectCast(Activator.CreateInstance(Asm.GetType("TelmeVik." & name), True), Form)
    End Function

    ''' <summary>The monthly schedule puts its drag image on the form at the hovered service button's Location, and takes the drop position against the view's base: both hold only while the service buttons sit on the form itself. The day header and the views start at the same x.</summary>
    <Fact>
    Public Sub ScheduleForm_ServiceButtonsSitOnTheFormTheDragImageIsAddedTo()
        Using f = NewForm("f予定管理_スケジュール_画面")
            For Each n In {"btn種類_11", "btn種類_12", "btn種類_99", "baseビュー"}
                Assert.Same(f, f.Controls.Find(n, True)(0).Parent)
            Next
            ' The screen lays the day header at 18 and the monthly view at the weekly view's left: both start at the hour gauge's right edge.
            Assert.Equal(18, f.Controls.Find("My週間ビュー1", True)(0).Left)
            Assert.Equal(18, f.Controls.Find("picゲージ_24時間", True)(0).Width)
        End Using
    End Sub

    ''' <summary>Every monthly service pop-up shows the office's service area in the first control of the panel its class names (its start and the office check cast that control to a Label).</summary>
    <Fact>
    Public Sub Popups_AreaPanelStartsWithItsLabel()
        Dim n = 0
        For Each t In Asm.GetTypes().Where(Function(x) x.IsSubclassOf(GetType(c吹き出し_画面_共通)) AndAlso Not x.IsAbstract AndAlso
                                               x.GetProperty("画面_事業所提供地域", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly) IsNot Nothing)
            Dim c = Runtime.Serialization.FormatterServices.GetUninitializedObject(t)
            Dim fp = t.GetProperty("クライアントForm", Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If fp Is Nothing Then Continue For
            fp.SetValue(c, Activator.CreateInstance(fp.PropertyType, True))
            Dim panel = DirectCast(t.GetProperty("画面_事業所提供地域").GetValue(c), Panel)
            If panel Is Nothing Then Continue For
            Assert.True(TypeOf panel.Controls(0) Is Label, t.Name)
            n += 1
        Next
        Assert.True(n >= 30, n.ToString())
    End Sub

    ''' <summary>The pop-ups on the common layout draw their common parts: none of their own controls is zero-sized (Mono unmaps a zero-sized child window and stacked the controls after it over the background picture, which then hid the title, office, calendar, times and buttons), and the nursing ones' qualification list offers the codes their classes map to positions 1–3 (定期巡回's start selects one of them).</summary>
    <Theory>
    <InlineData("f吹き出し_13_訪問看護", True)>
    <InlineData("f吹き出し_63_予防訪問看護", True)>
    <InlineData("f吹き出し_76_定期巡回随時訪問介護看護", True)>
    <InlineData("f吹き出し_77_複合型サービス", False)>
    <InlineData("f吹き出し_部屋予約", False)>
    Public Sub Popups_HaveNoZeroSizedControlAndOfferTheQualifications(name As String, nursing As Boolean)
        Using f = NewForm(name)
            For Each c As Control In f.Controls
                Assert.True(c.Width > 0 AndAlso c.Height > 0, c.Name)
            Next
            If nursing Then Assert.Equal({"", "00.正看護師", "01.准看護師", "02.理学/作業療法士"}, DirectCast(f.Controls.Find("cmb資格者区分", False)(0), ComboBox).Items.Cast(Of String)())
        End Using
    End Sub

    ''' <summary>定期巡回's pop-up lets a service type and its care or nursing choice stay checked together (定期巡回 with 看護サービス, 随時訪問 with 介護サービス), keeps them out of GroupBox3, which its class enables only once nursing is chosen, and offers Ⅰ（１）, Ⅰ（２） and Ⅱ as one choice.</summary>
    <Fact>
    Public Sub RegularRoundPopup_TypeAndCareOrNursingAreChosenTogether()
        Using f = NewForm("f吹き出し_76_定期巡回随時訪問介護看護")
            Dim r = Function(n As String) DirectCast(f.Controls.Find(n, True)(0), RadioButton)
            Dim g3 = f.Controls.Find("GroupBox3", False)(0)
            For Each pair In {({"RadioButton6", "RadioButton1"}), ({"RadioButton17", "RadioButton20"})}
                r(pair(0)).Checked = True : r(pair(1)).Checked = True
                Assert.True(r(pair(0)).Checked, pair(0))
                Assert.False(g3.Contains(r(pair(0))) OrElse g3.Contains(r(pair(1))), pair(1))
            Next
            r("RadioButton7").Checked = True : r("RadioButton22").Checked = True
            Assert.False(r("RadioButton7").Checked)
        End Using
    End Sub

    ''' <summary>The equipment pop-ups' OK, cancel and delete buttons show their text: Mono draws a button's text only when a whole line fits inside its border, which their 19-pixel height left no room for.</summary>
    <Theory>
    <InlineData("f吹き出し_17_福祉用具")>
    <InlineData("f吹き出し_67_予防福祉用具")>
    Public Sub EquipmentPopups_ButtonsShowTheirText(name As String)
        Using f = NewForm(name)
            For Each n In {"btnOK", "btnCancel", "btn削除"}
                Dim b = f.Controls.Find(n, True)(0)
                Using bmp As New Bitmap(b.Width, b.Height)
                    b.DrawToBitmap(bmp, New Rectangle(0, 0, b.Width, b.Height))
                    Assert.True(Enumerable.Range(4, b.Width - 8).Any(Function(x) Enumerable.Range(4, b.Height - 8).Any(Function(y) bmp.GetPixel(x, y).GetBrightness() < 0.3)), n)
                End Using
            Next
        End Using
    End Sub

    ''' <summary>Escape closes a monthly pop-up as its cancel button does.</summary>
    <Theory>
    <InlineData("f吹き出し_63_予防訪問看護")>
    <InlineData("f吹き出し_76_定期巡回随時訪問介護看護")>
    <InlineData("f吹き出し_77_複合型サービス")>
    <InlineData("f吹き出し_17_福祉用具")>
    <InlineData("f吹き出し_67_予防福祉用具")>
    Public Sub Popups_EscapePressesCancel(name As String)
        Using f = NewForm(name)
            Dim pressed = False
            AddHandler f.Controls.Find("btnCancel", True)(0).Click, Sub() pressed = True
            f.Show()
            Dim m = Message.Create(f.Handle, &H100, New IntPtr(Keys.Escape), IntPtr.Zero)
            f.PreProcessMessage(m)
            Assert.True(pressed)
        End Using
    End Sub

    ''' <summary>The 療養指導 and 予防療養指導 pop-ups offer the qualifications their classes map (1 医師 to 6 看護職員, as a saved line's service name gives them back), so a 資格者区分 can be chosen and a service code found.</summary>
    <Theory>
    <InlineData("f吹き出し_31_療養指導")>
    <InlineData("f吹き出し_34_予防療養指導")>
    Public Sub MedicalGuidancePopups_OfferTheQualifications(name As String)
        Using f = NewForm(name)
            Assert.Equal({"", "1.医師", "2.歯科医師", "3.薬剤師", "4.管理栄養士", "5.歯科衛生士等", "6.看護職員"}, DirectCast(f.Controls.Find("cmb資格者区分", False)(0), ComboBox).Items.Cast(Of String)())
        End Using
    End Sub

    ''' <summary>The residence-use sheet changes page through its page bar: the pages on forms of their own (all residents, per resident) carry it too, so every page can be reached.</summary>
    <Fact>
    Public Sub ResidencePages_CarryThePageBar()
        For Each name In {"f利用管理_居住利用_共通_全利用者", "f利用管理_居住利用_個人別", "f利用管理_居住利用_月毎_一覧"}
            Using f = NewForm(name)
                Assert.IsType(Of My利用管理_居住利用PageButton)(f.Controls.Find("My利用管理_居住利用PageButton1", True)(0))
            End Using
        Next
    End Sub

    ''' <summary>The residence pages that lay their month or date box over the date panel the form adds first (月単位設定, 全利用者, 個人別) bring it before the panel, so a month or day can be chosen.</summary>
    <Fact>
    Public Sub ResidencePages_MonthAndDateBoxesStandBeforeTheDatePanel()
        Dim before = Sub(s As c画面_基本, names As String())
                         Dim f = s.Getフォーム_クライアント()
                         Dim panel = f.Controls.Find("My日付表示パネル1", True)(0)
                         For Each n In names
                             Assert.True(f.Controls.GetChildIndex(f.Controls.Find(n, True)(0)) < f.Controls.GetChildIndex(panel), n)
                         Next
                     End Sub
        Dim pageNo = GetType(fc).Assembly.GetType("TelmeVik.Run").GetField("PageNo")
        pageNo.SetValue(Nothing, 0)
        before(DailyWorkTests.Started(Of c利用管理_居住利用_共通_全利用者)(), {"lbl基準年月", "cmb基準年月", "btn前月からの一括展開"})
        pageNo.SetValue(Nothing, 1)
        before(DailyWorkTests.Started(Of c利用管理_居住利用_共通_全利用者)(), {"lbl基準年月", "date対象年月日"})
        before(DailyWorkTests.Started(Of c利用管理_居住利用_個人別)(), {"lbl基準年月", "cmb基準年月"})
    End Sub

    ''' <summary>The two day-unit residence forms handle their list's Load and their picture's Click in their own code, as the other residence and extras forms do.</summary>
    <Fact>
    Public Sub ResidenceDayUnitForms_HandleListLoadAndPictureClick()
        Const nf = Reflection.BindingFlags.NonPublic
        Dim handlers = Function(c As Control, owner As Type, key As String) DirectCast(GetType(System.ComponentModel.Component).GetProperty("Events", nf Or Reflection.BindingFlags.Instance).GetValue(c), System.ComponentModel.EventHandlerList)(owner.GetField(key, nf Or Reflection.BindingFlags.Static).GetValue(Nothing))
        For Each name In {"f利用管理_居住利用_日単位_個人別", "f利用管理_居住利用_日単位_全利用者"}
            Using f = NewForm(name)
                Assert.NotNull(handlers(CType(PrintJobTests.Friendly(f, "My一覧SelectList_日常業務_付帯1"), Control), GetType(UserControl), "LoadEvent"))
                Assert.NotNull(handlers(CType(PrintJobTests.Friendly(f, "PictureBox1"), Control), GetType(Control), "ClickEvent"))
            End Using
        Next
    End Sub

    ''' <summary>The monthly residence list per resident binds its grids with the hidden columns already gone, so the grids draw (Mono's grid kept the places of columns dropped from a bound table and failed to paint).</summary>
    <Fact>
    Public Sub ResidenceMonthlyPerResident_GridsDraw()
        Dim s As New c利用管理_居住利用_月別利用者毎_一覧
        s.クライアントForm_Myプログラム開始()
        Dim f = s.Getフォーム_クライアント()
        For Each n In {"MyGridDet", "MyGridHeader", "MyGridSum"}
            Dim g = DirectCast(f.Controls.Find(n, True)(0), DataGridView)
            Assert.DoesNotContain(g.Columns.Cast(Of DataGridViewColumn)(), Function(col) col.DataPropertyName = "氏名カナ")
            Using b As New Drawing.Bitmap(Math.Max(1, g.Width), Math.Max(1, g.Height))
                g.DrawToBitmap(b, New Drawing.Rectangle(0, 0, b.Width, b.Height))
            End Using
        Next
    End Sub

    ''' <summary>A repaint of a row of the actuals' office unit list leaves the row's 実施 checkbox shown while its check is unchanged (hiding the box, which lies over the row, made Mono paint the row again, which hid it again: choosing a client never returned).</summary>
    <Fact>
    Public Sub ActualsUnitList_RowRepaintLeavesAnUnchangedCheckShown()
        fc.IniColor = New _請求viewer.cIniFile("Color.Ini")
        Dim s As New c実績管理_スケジュール画面
        Dim bf = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        GetType(c予定管理_スケジュール画面).GetField("m事業所別_表示用単位数リスト", bf).SetValue(s, {New c表示用_事業所別単位数 With {.サービス種類 = 12, .事業所名 = "", .事業所番号 = "", .短縮_サービス種類名 = "", .実施チェック = True, .受取チェック = True, .サービス提供_実績確認 = True}})
        Dim box = DirectCast(GetType(c予定管理_スケジュール画面).GetField("m実施チェックボックス_List", bf).GetValue(s), CheckBox())(0)
        Dim lst = DirectCast(s.Getフォーム_クライアント().Controls.Find("lst事業所別_単位数", True)(0), MyGradSelectList)
        lst.ListAdd(New _請求viewer.cComboData("", "0"))
        Dim row = lst.Controls.Find("MyButton1", True)(0).Controls(0)
        Dim changes = 0
        AddHandler box.VisibleChanged, Sub() changes += 1
        Using b As New Drawing.Bitmap(row.Width, row.Height)
            row.DrawToBitmap(b, New Drawing.Rectangle(0, 0, b.Width, b.Height))
            Assert.True(box.Checked)
            changes = 0
            row.DrawToBitmap(b, New Drawing.Rectangle(0, 0, b.Width, b.Height))
        End Using
        Assert.Equal(0, changes)
    End Sub
    ''' <summary>The schedule screen's add-on overlap check of a month takes the medical side's ターミナルケア療養費 for its terminal-care pair: medical 特別管理加算 with 訪問看護's ターミナルケア加算 passes, medical with care terminal care is refused (it took the special-management flag).</summary>
    <Fact>
    Public Sub AddOnOverlapCheck_PairsTheMedicalTerminalCare()
        Dim check = GetType(c予定管理_スケジュール画面).GetMethod("f_Check加算重複_訪問看護", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        Dim care = DirectCast(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(c請求_月単位情報)), c請求_月単位情報)
        care._13_Isターミナル算定済 = True
        Dim ok = Function(med As c医療_請求_月単位情報) TelmeVikClientScreenTests.Answered(Function() CBool(check.Invoke(Nothing, {care, med})))
        Assert.True(ok(New c医療_請求_月単位情報 With {._flg特別管理加算 = True}))
        Assert.False(ok(New c医療_請求_月単位情報 With {._Isターミナル算定済 = True}))
    End Sub
    ''' <summary>予定管理 → 一覧表示, 利用者・事業者別一覧 in provider mode: a client whose plan another office makes shows the own office's service kind and units of the month from the unit table (the month table's own columns must not hide them).</summary>
    <Fact>
    Public Sub ProviderScheduleListByOffice_ShowsTheUnitTablesKindAndUnits()
        ProviderMonth(_fx, "Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称],[地域区分],[有効フラグ],[種類43_サービス計画]) Values ('JT44','1370000944','他社ケアプラン','1級地','1','1')",
                      "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_ﾌﾘｶﾞﾅ],[名_ﾌﾘｶﾞﾅ],[性別],[生年月日],[有効フラグ]) Values ('KYT1','提供','花子','ﾃｲｷｮｳ','ﾊﾅｺ','女','1940/02/03','1')",
                      "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[PK_被保険者証],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了],[表示_有効期間_開始],[表示_有効期間_終了],[支援事業者_番号1],[支援事業者_名称1_届出年月日]) Values ('KYT1','HT1','131011','0000088888','要介護１','2024/04/01','2027/03/31','2024/04/01','2027/03/31','1370000944','2024/04/01')",
                      "Insert Into [T_予定管理_月単位情報] ([FK_利用者],[PK_プラン_メイン],[ケアプラン_対象年月],[ケアプラン_状態]) Values ('KYT1','KYT1_202612_0','202612','暫定')",
                      "Insert Into [T_予定管理_単位数管理] ([FK_利用者],[FK_メイン],[年月],[サービス種類コード],[FK_サービス提供事業所番号],[訪通_当月単位数],[訪通_保険対象_当月単位数]) Values ('KYT1','KYT1_202612_0','202612','12.訪問入浴','J12',1250,1250)")
        GetType(fc).Assembly.GetType("TelmeVik.Run").GetField("PageNo").SetValue(Nothing, 1)
        Dim s As New c予定管理_提供モード_利用者_事業者別_一覧
        Dim row = s.一覧データリスト.Single(Function(d) d.内部キー_FK_利用者 = "KYT1")
        Assert.Equal("12", row.表示用_サービス種類)
        Assert.Equal(1250, row.表示用_利用単位数)
    End Sub

    ''' <summary>The office cache holds the day-service office's 療養通所介護 setting as the 通所介護 pop-up takes it, a flag: an office saved with it unticked (NULL, as cAdo.SetBoolean stores False) is no 療養通所 office, a ticked one is (the cache kept the text "", which the pop-up's Boolean could not take).</summary>
    <Fact>
    Public Sub DayServiceOfficeCache_HoldsTheCareTypeSettingsAsFlags()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称],[地域区分],[有効フラグ],[種類15_通所介護],[詳細_通所介護_施設区分_優先_療養型通所介護],[詳細_短期生活_看護体制加算_デフォルト値_加算1]) Values ('J15A','1370000151','通所A','1級地','1','1',Null,Null),('J15B','1370000152','通所B','1級地','1','1','1','1');Update [K_管理情報] Set [サービス事業所情報_更新日] = GetDate()")
        End Using
        mCashManager.ReloadCashData(True)
        Dim a = mCashManager.Get_サービス事業所情報_PK_Key("J15A"), b = mCashManager.Get_サービス事業所情報_PK_Key("J15B")
        Assert.False(a.詳細_通所介護_施設区分_優先_療養型通所介護 OrElse a.詳細_短期生活_看護体制加算_デフォルト値_加算1)
        Assert.True(b.詳細_通所介護_施設区分_優先_療養型通所介護 AndAlso b.詳細_短期生活_看護体制加算_デフォルト値_加算1)
    End Sub

    ''' <summary>予定管理 → 一覧表示 in care-manager mode: a client's plan confirmed for the month shows its state, confirmation date and planned units under the form's headers.</summary>
    <Fact>
    Public Sub ScheduleList_ShowsTheMonthsStateConfirmationAndUnitsUnderTheirHeaders()
        Using c = _fx.Open(SqlServerFixture.Db)
            For Each r In {"Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_ﾌﾘｶﾞﾅ],[名_ﾌﾘｶﾞﾅ],[性別],[生年月日],[有効フラグ]) Values ('KYL1','一覧','太郎','ｲﾁﾗﾝ','ﾀﾛｳ','男','1940/02/03','1')",
                           "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[PK_被保険者証],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了],[表示_有効期間_開始],[表示_有効期間_終了]) Values ('KYL1','HL1','131011','0000066666','要介護２','2024/04/01','2027/03/31','2024/04/01','2027/03/31')",
                           "Insert Into [T_予定管理_月単位情報] ([FK_利用者],[PK_プラン_メイン],[ケアプラン_対象年月],[ケアプラン_状態],[最終確定日時]) Values ('KYL1','KYL1_202612_0','202612','確定','2026/12/05')",
                           "Insert Into [T_予定管理_単位数管理] ([FK_利用者],[FK_メイン],[年月],[サービス種類コード],[FK_サービス提供事業所番号],[訪通_当月単位数],[訪通_保険対象_当月単位数]) Values ('KYL1','KYL1_202612_0','202612','12.訪問入浴','J12',1250,1250)",
                           "Update [K_管理情報] Set [利用者_基本_更新日] = GetDate()"}
                SqlServerFixture.Run(c, r)
            Next
        End Using
        fc.Is居宅支援モード = True
        mCashManager.ReloadCashData(True)
        GetType(fc).Assembly.GetType("TelmeVik.mFirstCare_共通情報").GetField("Selected基準年月").SetValue(Nothing, 202612)
        GetType(fc).Assembly.GetType("TelmeVik.Run").GetField("PageNo").SetValue(Nothing, 0)
        fc.IniColor = New _請求viewer.cIniFile("Color.Ini")
        Dim s As New c予定管理_一覧
        Dim cd As New c一覧ComboData(False, "", "", "")
        s.Display1行分(cd, s.一覧データリスト.Single(Function(d) d.利用者キャッシュデータ IsNot Nothing AndAlso d.利用者キャッシュデータ.PK_Key = "KYL1"))
        Dim under = Function(header As String) cd.表示テキスト情報.Single(Function(t) t.表示位置 = s.Getフォーム_クライアント().Controls.Find("Panel1", True)(0).Controls.Cast(Of Control)().Single(Function(l) l.Text = header).Left).表示テキスト
        Assert.Equal("確定", under("状態"))
        Assert.Equal("12月05日", under("確定・再確定日時"))
        Assert.Equal(" 1,250", under("予定分"))
    End Sub

    ''' <summary>月間個人予定 on a new database (its tables created, then the start-up maintenance) in care-manager mode, for a 要介護 client with a card (2016/04 to 2027/03) and the month of the day given: the screen started on the monthly view, as the client list and the main frame hold it.</summary>
    Private Function NewDatabaseSchedule(client As String, month As Date) As c予定管理_スケジュール画面
        Dim asm = GetType(c画面_基本).Assembly, run = asm.GetType("TelmeVik.Run")
        TelmeVikClientScreenTests.Answered(Function()
                                               mMaintenance.DoMaintenance()
                                               Return True
                                           End Function)
        Using c = _fx.Open(SqlServerFixture.Db)
            For Each r In {"Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_ﾌﾘｶﾞﾅ],[名_ﾌﾘｶﾞﾅ],[性別],[生年月日],[有効フラグ]) Values ('" & client & "','予定','花子','ﾖﾃｲ','ﾊﾅｺ','女','1935/03/04','1')",
                           "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[PK_被保険者証],[保険者番号],[被保険者番号],[要介護状態区分等],[認定申請_状態],[認定の有効期間_開始],[認定の有効期間_終了],[表示_有効期間_開始],[表示_有効期間_終了],[支援事業者_番号1],[支援事業者_名称1_届出年月日]) Values ('" & client & "','H" & client & "','131011','" & Right(client, 2).PadLeft(10, "0"c) & "','要介護２','4.認定済（新規）','2016/04/01','2027/03/31','2016/04/01','2027/03/31','1370000043','2016/04/01')",
                           "Update [M_登録情報_自社] Set [自己_PK_事業所_43] = 'J43'",
                           "Update [K_管理情報] Set [利用者_基本_更新日] = GetDate(), [自社情報_更新日] = GetDate()"}
                SqlServerFixture.Run(c, r)
            Next
        End Using
        fc.Is居宅支援モード = True
        fc.Is体験版モード = True
        mCashManager.ReloadCashData(True)
        mCashManager.Set認証適用後の自社のFK_サービス提供事業所List(Nothing)
        fc.IniColor = New _請求viewer.cIniFile("Color.Ini")
        ' The client chosen in the list for that month, the monthly view; the client and office lists the pop-up hides and fills.
        asm.GetType("TelmeVik.mFirstCare_共通情報").GetField("Selected対象年月日").SetValue(Nothing, month)
        CarePlanTests.SelectClient(client)
        run.GetField("PageNo").SetValue(Nothing, 1)
        run.GetField("利用者リストForm").SetValue(Nothing, Activator.CreateInstance(asm.GetType("TelmeVik.f利用者リスト"), True))
        asm.GetType("TelmeVik.m事業所リスト").GetMethod("事業所リスト_Init").Invoke(Nothing, {New ComboBox})
        Dim s = DailyWorkTests.Started(Of c予定管理_スケジュール画面)()
        run.GetField("クライアントClass").SetValue(Nothing, s)
        run.GetField("クライアントForm").SetValue(Nothing, s.Getフォーム_クライアント())
        Return s
    End Function

    ''' <summary>The pointer over the service button, then pressed on the drag image laid over it, moved to the given point of the form and let go (the message boxes answered; a dialog it opens is the caller's to answer).</summary>
    Private Shared Sub Drag(s As c予定管理_スケジュール画面, button As String, target As Drawing.Point)
        ControlsTests.Raise(DirectCast(s.Getフォーム_クライアント().Controls.Find(button, True)(0), MyButton).Controls.OfType(Of PictureBox).Single, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
        Dim img = DirectCast(PrintJobTests.Friendly(s, "btnドラッグ中サービス種類"), Control)
        TelmeVikClientScreenTests.Answered(Function()
                                               ControlsTests.Raise(img, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                                               ControlsTests.Raise(img, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, target.X - img.Left, target.Y - img.Top, 0))
                                               ControlsTests.Raise(img, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                                               Return True
                                           End Function)
    End Sub

    ''' <summary>月間個人予定 on a new database: 短期生活 dragged onto day 10 of the short-stay view opens its pop-up on that day (the drag image took its width from M_初期値情報's default days, which a new database left empty: a width of -1, an overflow that ended the program).</summary>
    <Fact>
    Public Sub ShortStay_DraggedOntoADayOfANewDatabaseOpensItsPopup()
        Dim s = NewDatabaseSchedule("KYS21", #12/1/2026#)
        Dim ctl = Function(n As String) s.Getフォーム_クライアント().Controls.Find(n, True)(0)
        Dim view = DirectCast(ctl("My月間_短期系_福祉用具ビュー1"), Myビュー_月間_短期系_福祉用具)
        Drag(s, "btn種類_21", ctl("baseビュー").Location + view.Location + New Size(view._MyDayWidth * 9 + 5, 5))
        Assert.IsType(Of c吹き出し_月間_21_短期生活)(GetType(c画面_基本).Assembly.GetType("TelmeVik.Run").GetField("クライアントClass").GetValue(Nothing))
        Assert.Equal(#12/10/2026#, view._My表示ViewManager.表示用スケジュールリスト.Single().サービス開始日時)
    End Sub

    ''' <summary>月間個人予定 on a new database: 地域密着 (btn種類_73 in care-manager mode) dragged onto day 10 and 76 chosen in its dialog opens the 76 pop-up, the entry ending at its start plus 初期値情報's 基準時間, (なし) = 0 minutes (a new database left that column empty, read as Integer.MinValue minutes: an un-representable end that ended the program).</summary>
    <Fact>
    Public Sub RegularVisit76_DroppedOnADayOfANewDatabaseOpensItsPopup()
        Dim s = NewDatabaseSchedule("KYS76", #10/1/2016#)
        Dim ctl = Function(n As String) s.Getフォーム_クライアント().Controls.Find(n, True)(0)
        Dim view = DirectCast(ctl("My月間_スケジュールビュー1"), Myビュー_月間_スケジュール)
        Using tm As New Timer With {.Interval = 200}
            AddHandler tm.Tick, Sub()
                                    For Each d In Application.OpenForms.OfType(Of dlg地域密着型サービス種類選択)().Where(Function(x) x.Visible).ToList()
                                        DirectCast(PrintJobTests.Friendly(d, "radio76_定期巡回随時訪問介護看護"), RadioButton).Checked = True
                                        DirectCast(PrintJobTests.Friendly(d, "OK_Button"), Button).PerformClick()
                                    Next
                                End Sub
            tm.Start()
            Drag(s, "btn種類_73", ctl("baseビュー").Location + view.Location + New Size(view._MyDayWidth * 9 + 5, view._MyTimeHeight * 2))
        End Using
        Assert.IsType(Of c吹き出し_月間_76_定期巡回随時訪問介護看護)(GetType(c画面_基本).Assembly.GetType("TelmeVik.Run").GetField("クライアントClass").GetValue(Nothing))
        Dim sd = view._My表示ViewManager.表示用スケジュールリスト.Single()
        Assert.Equal(#10/10/2016#, sd.サービス開始日時.Date)
        Assert.Equal(sd.サービス開始日時, sd.サービス終了日時)
    End Sub
    ''' <summary>月間個人予定, the 予防通所リハ pop-up with 選択的サービス複数実施加算Ⅰ１ chosen: ticking 運動器機能向上加算 resets the choice to なし on screen and in the add-ons its units are computed from (they kept Ⅰ１, as the choice was reset after the recompute).</summary>
    <Fact>
    Public Sub PreventiveDayRehabPopup_SingleAddOnDropsTheMultipleServiceChoice()
        Dim s = NewDatabaseSchedule("KYS66", #12/1/2026#)
        Dim info = DirectCast(PrintJobTests.Friendly(s, "m請求計算情報"), c請求_利用者情報)
        Dim d As New c月間スケジュール66_予防通所リハ(66, True, "", mCashManager.Get_サービス事業所情報_PK_Key(""), info.公費リスト, "要支援２", #12/3/2026 10:00:00 AM#, #12/3/2026 4:00:00 PM#, "1.なし",
                                                  "1.非該当", "1.非該当", "1.非該当", "1.非該当", False, 0, 0, Nothing, False, "1.なし", False, "1.なし", "1", "1.なし")
        Dim p = TelmeVikClientScreenTests.Answered(Function() New c吹き出し_月間_66_予防通所リハ(d, info, Nothing, New List(Of String), New List(Of String)))
        Dim ctl = Function(n As String) p.クライアントForm.Controls.Find(n, True)(0)
        TelmeVikClientScreenTests.Answered(Function()
                                               p.クライアントForm_Myプログラム開始()
                                               p.クライアントForm.Show()
                                               DirectCast(ctl("RadioButton6"), RadioButton).Checked = True
                                               ctl("chk運動器機能向上加算").Focus()
                                               DirectCast(ctl("chk運動器機能向上加算"), CheckBox).Checked = True
                                               Return True
                                           End Function)
        Assert.True(DirectCast(ctl("RadioButton5"), RadioButton).Checked)
        Assert.Equal("1.なし", p.加算_選択的サービス複数実施加算)
        p.クライアントForm.Close()
    End Sub

    ''' <summary>A 予防訪問介護 (61) entry built from stored data (no assert) on a day of 要介護１ or of no level carries the care-level error, as the pop-up refuses it (it was built as valid).</summary>
    <Theory>
    <InlineData("要介護１")>
    <InlineData("")>
    Public Sub PreventiveHomeHelpOfAnotherCareLevelCarriesTheLevelError(level As String)
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Delete From [M_登録情報_サービス事業者] Where [PK_サービス事業者] = 'J61L';Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称],[地域区分],[有効フラグ],[種類61_介護予防訪問介護]) Values ('J61L','1370000611','予防訪問六一','1級地','1','1');Update [K_管理情報] Set [サービス事業所情報_更新日] = GetDate()")
        End Using
        mCashManager.ReloadCashData(True)
        Dim d As New c月間スケジュール61_予防訪問介護(61, False, "", mCashManager.Get_サービス事業所情報_PK_Key("J61L"), New List(Of c請求_公費情報), level, #12/3/2014 10:00:00 AM#, #12/3/2014 11:00:00 AM#,
                                                  "1.Ⅰ", "1.なし", False, 0, 0, Nothing, False, False, "1.なし", "1.なし", "1.なし", False)
        Assert.Equal(en.請求_基本_エラーコード.エラー_要介護度, d.エラーコード)
    End Sub

    ''' <summary>The office list a 短期特定 (27) pop-up shows in 予定管理 lists the offices registered with that kind, as 28's does (the office cache did not read the 27, 38 and 39 flags, so those lists stayed empty).</summary>
    <Fact>
    Public Sub ShortStayPopupOfficeList_ListsTheOfficesOfKind27()
        Assert.Contains("J27", OfficeListOfKind27("J27", "1370000027", "特定施設二七", 1))
    End Sub

    ''' <summary>An office registered without a reading is listed under the その他 row, not under わ (an empty reading was found in the first row tried).</summary>
    <Fact>
    Public Sub OfficeWithoutReading_IsListedUnderTheOtherRow()
        Assert.Contains("J27Y", OfficeListOfKind27("J27Y", "1370000270", "読みなし特定", 12))
    End Sub

    ''' <summary>The keys the 27 pop-up's office list shows on reading row yomi, once an office of kind 27 (without a reading) is registered.</summary>
    Private Function OfficeListOfKind27(pk As String, number As String, name As String, yomi As Integer) As List(Of String)
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称],[地域区分],[有効フラグ],[種類27_短期特定施設]) Values ('" & pk & "','" & number & "','" & name & "','1級地','1','1');Update [K_管理情報] Set [サービス事業所情報_更新日] = GetDate()")
        End Using
        mCashManager.ReloadCashData(True)
        Dim asm = GetType(c画面_基本).Assembly, m = asm.GetType("TelmeVik.m事業所リスト")
        asm.GetType("TelmeVik.Run").GetField("MajorNo").SetValue(Nothing, en.タブボタン_番号.予定管理)
        m.GetMethod("事業所リスト_Init").Invoke(Nothing, {New ComboBox})
        m.GetField("JigyosyoListOptionFukidasiSyurui").SetValue(Nothing, 27)
        m.GetField("JigyosyoListOptionYomi").SetValue(Nothing, yomi)
        Try
            m.GetMethod("Renew事業所リスト").Invoke(Nothing, {True})
            Dim lst = DirectCast(PrintJobTests.Friendly(asm.GetType("TelmeVik.Run").GetField("事業所リストForm").GetValue(Nothing), "MyNameList1"), MyNameList)
            Return Enumerable.Range(0, lst.ListCount).Select(Function(i) lst.ListGet(i).内部キー).ToList()
        Finally
            m.GetField("JigyosyoListOptionYomi").SetValue(Nothing, 1)
        End Try
    End Function

    ''' <summary>Provider mode over 2026/12 with the own 訪問入浴 office J12 (as 自社情報 registers it), after the given rows; the caches reloaded.</summary>
    Friend Shared Sub ProviderMonth(fx As TelmeVikDbFixture, ParamArray rows As String())
        Using c = fx.Open(SqlServerFixture.Db)
            If SqlServerFixture.Rows(c, "Select * From [M_登録情報_サービス事業者] Where [PK_サービス事業者] = 'J12'").Rows.Count = 0 Then
                SqlServerFixture.Run(c, "Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称],[地域区分],[有効フラグ],[種類12_訪問入浴]) Values ('J12','1370000012','自社事業所12','1級地','1','1')")
            End If
            If SqlServerFixture.Rows(c, "Select * From [M_登録情報_自社]").Rows.Count = 0 Then SqlServerFixture.Run(c, "Insert Into [M_登録情報_自社] ([自己_PK_事業所_12]) Values ('J12')")
            SqlServerFixture.Run(c, "Update [M_登録情報_自社] Set [自己_PK_事業所_12] = 'J12'")
            For Each r In rows
                SqlServerFixture.Run(c, r)
            Next
            SqlServerFixture.Run(c, "Update [K_管理情報] Set [サービス事業所情報_更新日] = GetDate(), [利用者_基本_更新日] = GetDate(), [自社情報_更新日] = GetDate()")
        End Using
        fc.Isサービス提供モード = True
        fc.Is体験版モード = True
        mCashManager.ReloadCashData(True)
        mCashManager.Set認証適用後の自社のFK_サービス提供事業所List(Nothing)
        GetType(fc).Assembly.GetType("TelmeVik.mFirstCare_共通情報").GetField("Selected基準年月").SetValue(Nothing, 202612)
    End Sub

    ''' <summary>精神基本療養費Ⅱ is limited to three days a week: two visits on one of three visit days in a week are all kept, none is removed as over the limit.</summary>
    <Fact>
    Public Sub PsychiatricNursingII_TwoVisitsOnOneOfThreeDaysAreKept()
        Dim list As New List(Of c医療_月間DB_データ)
        For Each t In {#6/14/2016 10:00:00 AM#, #6/14/2016 3:00:00 PM#, #6/15/2016 10:00:00 AM#, #6/16/2016 10:00:00 AM#}
            list.Add(New c医療_月間DB_データ With {.サービス開始日時 = t, .サービス終了日時 = t.AddHours(1), ._療養費区分 = c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ})
        Next
        Assert.False(c月間スケジュール13_訪問看護.calculate精神基本療養費Ⅱ回数(list, en.プランまたは実績.プラン))
        Assert.Equal(4, list.Count)
    End Sub

    ''' <summary>Saving a month compares each stored row with the screen's row (c月間DB_データ.IsUpdate); rows that carry monthly medical data are compared by that data's own fields.</summary>
    <Fact>
    Public Sub MonthlyRowsWithMedicalData_ComparedOnSave()
        Dim stored As New c月間DB_データ With {.対象_サービス種類 = "13", ._医療_月間DB_データ = New c医療_月間DB_データ}
        Dim shown As New c月間DB_データ With {.対象_サービス種類 = "13", ._医療_月間DB_データ = New c医療_月間DB_データ}
        Assert.False(c月間DB_データ.IsUpdate(stored, shown))
    End Sub
    ''' <summary>利用者・事業者別一覧 in provider mode with 提供票未受取のみ ticked: ticking 受取 on a shown row marks that client's unit row (the display index was read in the unfiltered list, so another client's row was written).</summary>
    <Fact>
    Public Sub ProviderScheduleListByOffice_ReceivedTickOnTheFilteredListMarksItsClient()
        Dim rows As New List(Of String) From {"Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称],[地域区分],[有効フラグ],[種類43_サービス計画]) Values ('JT45','1370000945','他社ケアプラン２','1級地','1','1')"}
        For Each c In {"2", "3"}
            rows.Add(String.Format("Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_ﾌﾘｶﾞﾅ],[名_ﾌﾘｶﾞﾅ],[性別],[生年月日],[有効フラグ]) Values ('KYT{0}','受取','{0}郎','ｱ{0}','ｼﾞﾛｳ','男','1940/02/03','1')", c))
            rows.Add(String.Format("Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[PK_被保険者証],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了],[表示_有効期間_開始],[表示_有効期間_終了],[支援事業者_番号1],[支援事業者_名称1_届出年月日]) Values ('KYT{0}','HT{0}','131011','000008888{0}','要介護１','2024/04/01','2027/03/31','2024/04/01','2027/03/31','1370000945','2024/04/01')", c))
            rows.Add(String.Format("Insert Into [T_予定管理_月単位情報] ([FK_利用者],[PK_プラン_メイン],[ケアプラン_対象年月],[ケアプラン_状態]) Values ('KYT{0}','KYT{0}_202612_0','202612','暫定')", c))
            rows.Add(String.Format("Insert Into [T_予定管理_単位数管理] ([更新キー],[FK_利用者],[FK_メイン],[年月],[サービス種類コード],[FK_サービス提供事業所番号],[訪通_当月単位数],[訪通_保険対象_当月単位数],[プラン受取]) Values ('00000000-0000-0000-0000-00000000000{0}','KYT{0}','KYT{0}_202612_0','202612','12.訪問入浴','J12',1250,1250,{1})", c, If(c = "2", "'1'", "Null")))
        Next
        ProviderMonth(_fx, rows.ToArray())
        GetType(fc).Assembly.GetType("TelmeVik.Run").GetField("PageNo").SetValue(Nothing, 1)
        Dim s As New c予定管理_提供モード_利用者_事業者別_一覧
        CarePlanTests.C(Of CheckBox)(s, "chk提供票未受取のみ").Checked = True
        Dim i = s.表示データリスト.FindIndex(Function(d) d.内部キー_FK_利用者 = "KYT3")
        GetType(c予定管理_提供モード_利用者_事業者別_一覧).GetMethod("クライアントForm_一覧リストCheckBoxClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(s, {i, New c一覧ComboData(True, "", "", "")})
        Assert.True(New c予定管理_提供モード_利用者_事業者別_一覧().一覧データリスト.Single(Function(d) d.内部キー_FK_利用者 = "KYT3").表示用_実施チェック)
    End Sub
End Class
