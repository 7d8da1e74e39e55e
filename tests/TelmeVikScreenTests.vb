Imports Xunit
Imports TelmeVik

''' <summary>Rules of 008's screens, data classes and licence check.</summary>
<Collection("008 database")>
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

    ''' <summary>When the main frame has closed, its handler closes every other open form, while the open-forms list shrinks under it.</summary>
    <Fact>
    Public Sub MainFrameClosed_ClosesEveryOpenForm()
        Dim forms = {New System.Windows.Forms.Form, New System.Windows.Forms.Form}
        For Each f In forms : f.Show() : Next
        GetType(c画面_基本).Assembly.GetType("TelmeVik.Run").GetMethod("メインフレームForm_Closed", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, {Nothing, Nothing})
        Assert.All(forms, Sub(f) Assert.True(f.IsDisposed))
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
        PropDB.FC_体験版用インストール日時 = Nothing
        Dim services(100) As Boolean
        Xunit.Assert.Equal("居宅版", TelmeVik.m認証.Getエディション名("11-0000-0000-0000", services))
        Xunit.Assert.DoesNotContain(True, services)
        Xunit.Assert.False(TelmeVik.m認証.Is認証_通所系サービスあり)
    End Sub

    ''' <summary>The assessment's state stability is judged on the logistic probability: a score a little above 0 is already unstable.</summary>
    <Fact>
    Public Sub Assessment_StabilityIsJudgedOnTheProbability()
        Dim d As New cデータ_利用者情報_認定調査票 With {.K1_7_歩行 = "3", .K1_11_つめ切り = "2", .K1_10_洗身 = "2"}
        Assert.Equal("不安定", d.給付区分_状態安定性)
    End Sub

    ''' <summary>The doctor's and the surveyor's dementia levels both Ⅱ or above give care benefits.</summary>
    <Fact>
    Public Sub Assessment_DementiaLevelsBothIIOrAboveGiveCareBenefits()
        Dim d As New cデータ_利用者情報_認定調査票 With {.D5_認知症高齢者の日常生活自立度 = "3", .K7_2_認知症高齢者の日常生活自立度 = "4"}
        Assert.Equal("介護給付", d.給付区分評価)
    End Sub

    ''' <summary>A row with no text in the combo's columns still takes its place, so picking a later row gives that row.</summary>
    <Fact>
    Public Sub ComboRowWithoutText_KeepsTheLaterRowsInPlace()
        Dim rows = {New cデータ_登録_有料サービス With {.課金名称 = "管理費", .更新キー = "A"}, New cデータ_登録_有料サービス With {.課金名称 = "", .更新キー = "B"}, New cデータ_登録_有料サービス With {.課金名称 = "食費", .更新キー = "C"}}
        Using combo As New System.Windows.Forms.ComboBox With {.Tag = "課金名称"}
            cデータ_基本.List2Combo(rows, combo, "C")
            Dim picked As New cデータ_登録_有料サービス
            picked.Combo2Data(combo, rows)
            Assert.Equal("食費", picked.課金名称)
        End Using
    End Sub

End Class

''' <summary>008 on the SQL stand-in: a database holding every table of its CreateTable text, reached through 008's own ini reader and connections, with its cache loaded and an admin logged in.</summary>
Public Class TelmeVikDbFixture
    Inherits SqlServerFixture

    Public Sub New()
        Dim ini = IO.Path.Combine(DataDir, "FirstCare.ini")
        IO.File.WriteAllText(ini, "[MSEE]" & vbCrLf & "ds=127.0.0.1," & Port & vbCrLf & "instance=" & vbCrLf & "db=" & Db & vbCrLf)
        TelmeVik.fc.IniFc = New _請求viewer.cIniFile(ini)
        _請求viewer.PropRes.SQL_DbName = ""
        Assert.True(mSchema.CreateFirstCareTables())
        TelmeVik.fc._AdoObj_ReNew()
        ' A care-management office (kind 43) in the office master, which the card and own-office screens list.
        Using c = Open(Db)
            Run(c, "Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称],[有効フラグ],[種類43_サービス計画]) Values ('J43','1370000043','ケアプラン室','1','1');Update [K_管理情報] Set [サービス事業所情報_更新日] = GetDate()")
        End Using
        _請求viewer.PropRes.IsUserAdmin = True
        ' The program's main frame and its tab bar's clock (Friend), which each save tells to refresh the cache; not shown.
        Dim asm = GetType(c画面_基本).Assembly
        asm.GetType("TelmeVik.Run").GetField("メインフレームForm").SetValue(Nothing, Activator.CreateInstance(asm.GetType("TelmeVik._fプログラム開始"), True))
        asm.GetType("TelmeVik.RunNew_タブボタン_タブシート").GetField("mタブボタン_時計", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Activator.CreateInstance(asm.GetType("TelmeVik.MyPictureボタン"), True))
        ' The message table the screens' checks show from, written beside the ini as the program's start does.
        Dim msg = IO.Path.Combine(DataDir, "Message.Ini")
        IO.File.WriteAllText(msg, CStr(asm.GetType("TelmeVik.My.Resources.Resources").GetProperty("Message_Ini", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)))
        TelmeVik.fc.IniMsg = New _請求viewer.cIniFile(msg)
        mCashManager.InitCashData()
        mCashManager.ReloadCashData()
    End Sub
End Class

<CollectionDefinition("008 database", DisableParallelization:=True)>
Public Class TelmeVikDbCollection
    Implements ICollectionFixture(Of TelmeVikDbFixture)
End Class

''' <summary>The client and master screens as the program joins them: client class, its form (off-screen), data class, SQL.</summary>
<Collection("008 database")>
Public Class TelmeVikClientScreenTests
    Private ReadOnly _fx As TelmeVikDbFixture

    Public Sub New(fx As TelmeVikDbFixture)
        _fx = fx
    End Sub

    ''' <summary>The control of that name on a screen's form (the forms are the program's own, not public).</summary>
    Friend Shared Function C(Of T As Control)(s As c画面_基本, name As String) As T
        Return DirectCast(s.Getフォーム_クライアント().Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Adds a client through the basic screen's save path (which also selects the client); returns the client key.</summary>
    Private Shared Function AddClient(sei As String, mei As String, Optional mountainArea As Boolean = False) As String
        Dim s As New c利用者_基本画面
        s.InvokeClearData()
        C(Of TextBox)(s, "txt姓").Text = sei : C(Of TextBox)(s, "txt名").Text = mei
        C(Of TextBox)(s, "txt姓_かな").Text = "やまだ" : C(Of TextBox)(s, "txt名_かな").Text = "はなこ"
        C(Of RadioButton)(s, "RadioButton2").Checked = True
        C(Of MyDate)(s, "date生年月日")._My日付 = #3/4/1935#
        C(Of CheckBox)(s, "CheckBox16").Checked = True
        C(Of TextBox)(s, "txt住所１_本人").Text = "本町1-2"
        C(Of CheckBox)(s, "CheckBox4").Checked = mountainArea
        Assert.True(s.InvokeScreen2Data() AndAlso s.IsDataOK(True) AndAlso s.InvokeSaveData(True))
        Return DirectCast(s.Getデータ_基本(), cデータ_利用者_基本).PK_利用者
    End Function

    ''' <summary>Selects the item of a list combo whose key is given.</summary>
    Private Shared Sub Pick(cmb As ComboBox, key As String)
        cmb.SelectedItem = cmb.Items.Cast(Of _請求viewer.cComboData)().First(Function(i) i.内部キー = key)
    End Sub

    ''' <summary>A client entered on the basic screen is saved under the next client key, read back by the screen from the database, and is a valid client in the cache the client list shows.</summary>
    <Fact>
    Public Sub ClientBasic_NewClientSavedAndReadBack()
        Dim key = AddClient("山田", "花子")
        Assert.StartsWith("KY", key)

        Dim s2 As New c利用者_基本画面
        s2.InvokeLoadData("", key)
        s2.InvokeData2Screen()
        Assert.Equal("花子", C(Of TextBox)(s2, "txt名").Text)
        Assert.Equal("やまだ", C(Of TextBox)(s2, "txt姓_かな").Text)
        Assert.True(C(Of RadioButton)(s2, "RadioButton2").Checked)
        Assert.Equal(#3/4/1935#, C(Of MyDate)(s2, "date生年月日")._My日付)
        Assert.Equal("本町1-2", C(Of TextBox)(s2, "txt住所１_本人").Text)
        Assert.False(C(Of CheckBox)(s2, "CheckBox1").Checked)
        mCashManager.ReloadCashData()
        Assert.True(mCashManager.Get利用者情報(key).IsYuko)
    End Sub

    ''' <summary>The 住所 group's 中山間地域に居住 box is saved with the client, so the cache the billing and the schedules read marks the client as living there (the box was captioned 「CheckBox4」 and saved nothing).</summary>
    <Fact>
    Public Sub ClientBasic_MountainAreaResidenceSaved()
        Dim key = AddClient("中山", "太郎", True)
        mCashManager.ReloadCashData()
        Assert.True(mCashManager.Get利用者情報(key).Is中山間地域に居住)
    End Sub

    ''' <summary>The basic screen's bank button opens the bank dialog with the banks listed, and a bank's branches once its row is entered (the bank table was never filled, so the dialog ended the program as it opened).</summary>
    <Fact>
    Public Sub ClientBasic_BankDialogListsBanksAndBranches()
        Dim s As New c利用者_基本画面
        s.InvokeClearData()
        Dim banks As String() = Nothing, branches As String() = Nothing
        Using tm As New Timer With {.Interval = 300}
            AddHandler tm.Tick, Sub()
                                    For Each d In Application.OpenForms.OfType(Of dlg銀行情報設定vb)().Where(Function(x) x.Visible).ToList()
                                        Dim v = DirectCast(d.Controls.Find("view銀行一覧", True)(0), DataGridView)
                                        banks = CType(v.DataSource, fc銀行コード辞書.c銀行情報()).Select(Function(b) b.コード).ToArray()
                                        v.CurrentCell = v.Rows(Array.IndexOf(banks, "9900")).Cells(0)
                                        branches = CType(DirectCast(d.Controls.Find("view支店一覧", True)(0), DataGridView).DataSource, fc銀行コード辞書.c銀行情報()).Select(Function(b) b.名称).ToArray()
                                        d.Close()
                                    Next
                                End Sub
            tm.Start()
            GetType(c利用者_基本画面).GetMethod("クライアントForm_btn銀行マスターClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(s, {Nothing, EventArgs.Empty})
        End Using
        Assert.Contains("0009", banks)
        Assert.Contains("〇〇八", branches)
    End Sub

    ''' <summary>Adds an insurer through the insurer master screen's save path; returns its record key.</summary>
    Private Shared Function AddInsurer(no As String, name As String) As String
        Dim s As New c登録_保険者画面
        s.InvokeClearData()
        C(Of MyNumeric)(s, "txt保険者番号").Controls.Find("TextBox1", False)(0).Text = no : C(Of TextBox)(s, "txt保険者名").Text = name : C(Of TextBox)(s, "txtふりがな").Text = "ほけんしゃ"
        Assert.True(s.InvokeScreen2Data() AndAlso s.IsDataOK(True) AndAlso s.InvokeSaveData(True))
        Return s.Getデータ_基本().更新キー
    End Function

    ''' <summary>An insurer saved on the master screen is read back by the screen from its list key and reaches the cache the card screen lists.</summary>
    <Fact>
    Public Sub InsurerMaster_SavedAndReadBack()
        Dim key = AddInsurer("131011", "千代田区")
        Dim s As New c登録_保険者画面
        s.カテゴリ別共通リスト_Click(key)
        Assert.Equal("千代田区", C(Of TextBox)(s, "txt保険者名").Text)
        Assert.Equal("131011", C(Of MyNumeric)(s, "txt保険者番号").Controls.Find("TextBox1", False)(0).Text)
        mCashManager.ReloadCashData()
        Assert.Contains(mCashManager.mHokensyaJoho, Function(h) h IsNot Nothing AndAlso h.保険者番号 = "131011")
    End Sub

    ''' <summary>A new insurance card entered for the selected client is saved, listed again when the screen reopens, and copied into the client's record.</summary>
    <Fact>
    Public Sub InsuranceCard_SavedListedAndCopiedToClient()
        AddInsurer("141374", "麻生区")
        mCashManager.ReloadCashData()
        Dim key = AddClient("鈴木", "一郎")
        Dim s As New c利用者_被保画面
        s.クライアントForm_Myプログラム開始()
        Pick(C(Of ComboBox)(s, "cmb保険者"), "141374")
        C(Of TextBox)(s, "txt被保番号").Text = "0000012345"
        Pick(C(Of ComboBox)(s, "cmb要介護度"), "要介護２")
        Pick(C(Of ComboBox)(s, "cmb申請区分"), "4.認定済（新規）")
        C(Of MyDate)(s, "date有効期間_開始")._My日付 = #4/1/2024#
        C(Of MyDate)(s, "date有効期間_終了")._My日付 = #3/31/2026#
        Pick(C(Of ComboBox)(s, "cmb支援事業者1"), "1370000043")
        C(Of MyDate)(s, "date支援事業者_届出年月日1")._My日付 = #4/1/2024#
        Assert.True(SaveWithMessages(s))

        Dim s2 As New c利用者_被保画面
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal(1, C(Of MyGradSelectList)(s2, "lst被保険者証").List.Count)
        Using c = _fx.Open(SqlServerFixture.Db)
            Dim r = SqlServerFixture.Rows(c, "Select [被保険者番号],[要介護状態区分等] From [M_利用者_個人] Where [PK_利用者] = '" & key & "'").Rows(0)
            Assert.Equal("0000012345", r(0))
            Assert.Equal("要介護２", r(1))
        End Using
    End Sub

    ''' <summary>Runs a step of the program that ends in its own message boxes, answering each with its default button.</summary>
    Friend Shared Function Answered(Of T)(f As Func(Of T)) As T
        Using tm As New Timer With {.Interval = 200}
            AddHandler tm.Tick, Sub() Application.OpenForms.Cast(Of Form)().Where(Function(m) m.GetType().Name.Contains("MessageBox")).ToList().ForEach(Sub(m) m.Close())
            tm.Start()
            Return f()
        End Using
    End Function

    Private Shared Function SaveWithMessages(s As c画面_基本) As Boolean
        Return Answered(Function() s.InvokeScreen2Data() AndAlso s.IsDataOK(True) AndAlso s.InvokeSaveData(True))
    End Function

    ''' <summary>A public-expense certificate (welfare, 制度 12) entered for the selected client is saved and listed when the screen reopens.</summary>
    <Fact>
    Public Sub PublicExpense_SavedAndListed()
        AddClient("田中", "三郎")
        Dim s As New c利用者_公費画面
        s.クライアントForm_Myプログラム開始()
        C(Of RadioButton)(s, "RadioButton17").PerformClick()
        C(Of ComboBox)(s, "cmb負担者番号").Text = "12131010"
        C(Of ComboBox)(s, "cmb受給者番号").Text = "1234567"
        C(Of MyDate)(s, "date有効期間_開始")._My日付 = #4/1/2024#
        C(Of MyDate)(s, "date有効期間_終了")._My日付 = #3/31/2025#
        Assert.True(SaveWithMessages(s))
        Assert.Equal("12:1", DirectCast(s.Getデータ_基本(), cデータ_利用者_公費).制度)

        Dim s2 As New c利用者_公費画面
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal(1, C(Of MyGradSelectList)(s2, "lst公費").List.Count)
    End Sub


    ''' <summary>The own office chosen for a service kind on the own-office screen is saved and shown again when the screen reopens.</summary>
    <Fact>
    Public Sub OwnOffice_OfficePerKindSavedAndReadBack()
        ' A new user's way in: the trial (as the licence dialog's trial button sets it), which licenses every kind.
        TelmeVik.fc.Is体験版モード = True
        Dim s As New c登録_自社情報画面
        s.クライアントForm_Myプログラム開始()
        Pick(C(Of ComboBox)(s, "cmb事業所43"), "J43")
        Assert.True(Answered(Function() s.InvokeScreen2Data() AndAlso s.IsDataOK(True) AndAlso s.InvokeSaveData("" = s.Getデータ_基本().更新キー)))

        Dim s2 As New c登録_自社情報画面
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal("J43", DirectCast(C(Of ComboBox)(s2, "cmb事業所43").SelectedItem, _請求viewer.cComboData).内部キー)
        PropDB.FC_体験版用インストール日時 = Nothing
    End Sub

    ''' <summary>新規 (新規に作成する) on the own-office screen writes the one own-company row again: after a restart the program reads that choice, its kind is open and the office carries its name.</summary>
    <Fact>
    Public Sub OwnOffice_NewEntryIsReadAfterRestart()
        TelmeVik.fc.Is体験版モード = True
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称],[有効フラグ],[種類15_通所介護]) Values ('J15','1370000015','デイ一番','1','1');Update [K_管理情報] Set [サービス事業所情報_更新日] = GetDate()")
        End Using
        mCashManager.ReloadCashData(True)
        Dim s As New c登録_自社情報画面
        s.クライアントForm_Myプログラム開始()
        Assert.True(Answered(Function() s.InvokeScreen2Data() AndAlso s.InvokeSaveData("" = s.Getデータ_基本().更新キー)))
        s.InvokeClearData()
        s.InvokeData2Screen()
        Pick(C(Of ComboBox)(s, "cmb事業所15"), "J15")
        Assert.True(Answered(Function() s.InvokeScreen2Data() AndAlso s.IsDataOK(True) AndAlso s.InvokeSaveData("" = s.Getデータ_基本().更新キー)))

        mCashManager.ReloadCashData(True)
        Assert.Equal("J15", mCashManager.認証適用後のサービス種類別自社FK_事業所List(15))
        Assert.Equal("デイ一番", mCashManager.Get自社情報().自己_事業所名称リスト(15))
        PropDB.FC_体験版用インストール日時 = Nothing
    End Sub

    ''' <summary>A holiday added on the holiday master (which starts with the national ones) is listed when the screen reopens and reaches the calendar the schedules ask.</summary>
    <Fact>
    Public Sub HolidayMaster_SavedListedAndInCalendar()
        Dim s As New cV4_登録_祝祭日画面
        s.クライアントForm_Myプログラム開始()
        Dim before = C(Of MyGradSelectList)(s, "lst祝祭日").List.Count
        s.Click_新規ボタン(C(Of Button)(s, "btn新規作成"), EventArgs.Empty)
        C(Of MyDate)(s, "date年月日")._My日付 = #5/7/2024#
        C(Of TextBox)(s, "txtコメント").Text = "創立記念日"
        Assert.True(SaveWithMessages(s))

        Dim s2 As New cV4_登録_祝祭日画面
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal(before + 1, C(Of MyGradSelectList)(s2, "lst祝祭日").List.Count)
        mCashManager.Load祝祭日情報()
        Assert.True(mCashManager.Holiday.IsHoliday(#5/7/2024#))
    End Sub

    ''' <summary>A non-insured service saved on its master is read back from the list key and reaches the cache the schedules take it from.</summary>
    <Fact>
    Public Sub PaidServiceMaster_SavedAndReadBack()
        Dim s As New c登録_保険外サービス画面
        s.InvokeClearData()
        C(Of TextBox)(s, "txt課金コード").Text = "S01" : C(Of TextBox)(s, "txt課金名称").Text = "おむつ代"
        C(Of TextBox)(s, "txt金額").Text = "500"
        Assert.True(SaveWithMessages(s))

        Dim s2 As New c登録_保険外サービス画面
        s2.カテゴリ別共通リスト_Click(s.Getデータ_基本().更新キー)
        Assert.Equal("おむつ代", C(Of TextBox)(s2, "txt課金名称").Text)
        Assert.False(C(Of CheckBox)(s2, "chk無効").Checked)
        mCashManager.ReloadCashData()
        Assert.Equal(500, mCashManager.Get保険外サービス情報("S01").金額)
    End Sub

    ''' <summary>A burden reduction (制度 3, 95 %, home help) entered for the selected client is saved and listed when the screen reopens.</summary>
    <Fact>
    Public Sub BurdenReduction_SavedAndListed()
        AddClient("高橋", "四郎")
        Dim s As New c利用者_負担画面
        s.クライアントForm_Myプログラム開始()
        C(Of RadioButton)(s, "RadioButton3").Checked = True
        C(Of MyDate)(s, "date有効期間_開始")._My日付 = #4/1/2024#
        C(Of MyDate)(s, "date有効期間_終了")._My日付 = #3/31/2025#
        C(Of CheckBox)(s, "CheckBox1").Checked = True
        C(Of TextBox)(s, "txt割合_小数点付き").Text = "95"
        C(Of RadioButton)(s, "RadioButton6").Checked = True
        Assert.True(SaveWithMessages(s))

        Dim s2 As New c利用者_負担画面
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal(1, C(Of MyGradSelectList)(s2, "lst負担額減額").List.Count)
    End Sub
    ''' <summary>The staff screen's care-manager number box (inner boxes of its phone fields share the name TextBox1).</summary>
    Private Shared Function CareManagerNo(s As c画面_基本) As Control
        Return s.Getフォーム_クライアント().Controls.Find("TextBox1", True).First(Function(x) Convert.ToString(x.Tag).StartsWith("介護支援専門員番号"))
    End Function

    ''' <summary>A care manager saved on the staff screen is read back by the screen from the list and reaches the cache the client screens ask for a care manager.</summary>
    <Fact>
    Public Sub StaffMaster_CareManagerSavedAndReadBack()
        Dim s As New c登録_職員画面
        s.InvokeClearData()
        C(Of TextBox)(s, "txt職員コード").Text = "000001"
        C(Of TextBox)(s, "txt姓").Text = "佐藤" : C(Of TextBox)(s, "txt名").Text = "一郎"
        C(Of TextBox)(s, "txt姓_かな").Text = "さとう" : C(Of TextBox)(s, "txt名_かな").Text = "いちろう"
        C(Of RadioButton)(s, "RadioButton1").Checked = True
        C(Of RadioButton)(s, "RadioButton9").Checked = True
        C(Of CheckBox)(s, "CheckBox40").Checked = True
        C(Of CheckBox)(s, "chk担当業務_ケアマネ").Checked = True
        CareManagerNo(s).Text = "12345678"
        Assert.True(SaveWithMessages(s))

        Dim s2 As New c登録_職員画面
        s2.カテゴリ別共通リスト_Click("000001")
        Assert.Equal("佐藤", C(Of TextBox)(s2, "txt姓").Text)
        Assert.Equal("12345678", CareManagerNo(s2).Text)
        Assert.True(C(Of CheckBox)(s2, "CheckBox46").Checked)
        Answered(Function()
                     mCashManager.ReloadCashData()
                     Return True
                 End Function)
        Dim cm = mCashManager.Get職員情報("000001")
        Assert.Equal("常勤専従", cm.職員区分43)
        Assert.True(cm.担当業務43_介護支援専門員)
    End Sub

    ''' <summary>The client sheets' 新規 button lies clear of the client panel, the staff sheet opens borderless like the other sheets, and the master sheets' background picture lies under their controls.</summary>
    <Fact>
    Public Sub Sheets_NewButtonClearAndBackgroundBehind()
        For Each s As c画面_基本 In {New c利用者_基本画面, New c利用者_被保画面}
            Assert.False(C(Of Button)(s, "btn新規作成").Bounds.IntersectsWith(C(Of Control)(s, "My利用者パネル1").Bounds))
        Next
        Assert.Equal(FormBorderStyle.None, New c登録_職員画面().Getフォーム_クライアント().FormBorderStyle)
        For Each s As c画面_基本 In {New c登録_保険外サービス画面, New cV4_登録_祝祭日画面}
            Dim f = s.Getフォーム_クライアント()
            Assert.Equal(f.Controls.Count - 1, f.Controls.GetChildIndex(f.Controls("PictureBox1")))
        Next
    End Sub

    ''' <summary>With no staff group yet, the group sheet stays usable (新規 can be pressed); only the frame of its empty group list is off.</summary>
    <Fact>
    Public Sub StaffGroup_SheetUsableWhileNoGroupExists()
        ' The staff list window (module Friend), which the main frame creates at start.
        GetType(c画面_基本).Assembly.GetType("TelmeVik.m職員リスト").GetMethod("職員リスト_Init").Invoke(Nothing, {Nothing})
        Dim s As New cV4_登録_職員グループ画面
        s.クライアントForm_Myプログラム開始()
        Assert.True(s.Getフォーム_クライアント().Enabled)
        Assert.True(C(Of Button)(s, "btn新規作成").Enabled)
        Assert.False(C(Of GroupBox)(s, "grp職員グループ情報一覧").Enabled)
    End Sub

    ''' <summary>The provisional card the new-card dialog offers (placeholder insurer, number starting with 仮) has the ten characters every card number is checked for, so it saves while the certification is applied for.</summary>
    <Fact>
    Public Sub InsuranceCard_ProvisionalCardSavesWhileApplying()
        Dim key = AddClient("中村", "五郎")
        mCashManager.ReloadCashData()
        Dim s As New c利用者_被保画面
        s.クライアントForm_Myプログラム開始()
        Pick(C(Of ComboBox)(s, "cmb保険者"), d被保険者証新規作成.Prefix仮保険者番号)
        C(Of TextBox)(s, "txt被保番号").Text = New d被保険者証新規作成().仮の被保険者証データ.被保険者番号
        Pick(C(Of ComboBox)(s, "cmb要介護度"), "要介護１")
        Answered(Function()
                     Pick(C(Of ComboBox)(s, "cmb申請区分"), "1.新規申請中")
                     Return True
                 End Function)
        C(Of MyDate)(s, "date有効期間_開始")._My日付 = #4/1/2024#
        C(Of MyDate)(s, "date有効期間_終了")._My日付 = #3/31/2025#
        Pick(C(Of ComboBox)(s, "cmb支援事業者1"), "1370000043")
        C(Of MyDate)(s, "date支援事業者_届出年月日1")._My日付 = #4/1/2024#
        Assert.True(SaveWithMessages(s))
        Using c = _fx.Open(SqlServerFixture.Db)
            Assert.StartsWith("仮", CStr(SqlServerFixture.Rows(c, "Select [被保険者番号] From [M_利用者_個人] Where [PK_利用者] = '" & key & "'").Rows(0)(0)))
        End Using
    End Sub

    ''' <summary>The login dialog's 再取得 beside the server name lists the servers whose SQL Browser answers for the instance the ini names: the stand-in, under this computer's name.</summary>
    <Fact>
    Public Sub LoginDialog_ServerRefetchListsTheAnsweringServer()
        Dim was = TelmeVik.fc.IniFc
        Dim ini = IO.Path.Combine(_fx.DataDir, "instance.ini")
        IO.File.WriteAllText(ini, "[MSEE]" & vbCrLf & "instance=FirstCareV3" & vbCrLf)
        TelmeVik.fc.IniFc = New _請求viewer.cIniFile(ini)
        Try
            Dim d As New dログイン
            GetType(dログイン).GetMethod("btnサーバー名取得_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d, {Nothing, EventArgs.Empty})
            Assert.Contains(Environment.MachineName, DirectCast(d.Controls.Find("cmbサーバー名", True)(0), ComboBox).Items.Cast(Of Object)().Select(Function(i) CStr(i)))
        Finally
            TelmeVik.fc.IniFc = was
        End Try
    End Sub

    ''' <summary>An office saved on the office master (the save writes every per-kind name column) is in the office table.</summary>
    <Fact>
    Public Sub OfficeMaster_SavedAndReadBack()
        Dim s As New c登録_事業所画面
        s.InvokeClearData()
        C(Of TextBox)(s, "txt事業所番号").Text = "1370000099" : C(Of TextBox)(s, "txt名称").Text = "第二ケアプラン室" : C(Of TextBox)(s, "txt名称ふりがな").Text = "だいにけあぷらんしつ"
        C(Of ComboBox)(s, "cmb地域区分").SelectedIndex = 1
        C(Of RadioButton)(s, "RadioButton28").Checked = True
        Assert.True(SaveWithMessages(s))

        Using c = _fx.Open(SqlServerFixture.Db)
            Assert.Equal("第二ケアプラン室", SqlServerFixture.Rows(c, "Select [名称] From [M_登録情報_サービス事業者] Where [事業所番号] = '1370000099'").Rows(0)(0))
        End Using
    End Sub

    ''' <summary>An office saved with its reading shows that reading when it is shown again (the reading follows typing, not the name the screen loads), so saving again keeps it.</summary>
    <Fact>
    Public Sub OfficeMaster_ReadingKeptWhenShownAgain()
        Dim s As New c登録_事業所画面
        s.InvokeClearData()
        C(Of TextBox)(s, "txt事業所番号").Text = "1370000017" : C(Of TextBox)(s, "txt名称").Text = "さくら福祉用具" : C(Of TextBox)(s, "txt名称ふりがな").Text = "さくらふくしようぐ"
        C(Of ComboBox)(s, "cmb地域区分").SelectedIndex = 1
        C(Of RadioButton)(s, "RadioButton28").Checked = True
        Assert.True(SaveWithMessages(s))

        Dim s2 As New c登録_事業所画面
        s2.カテゴリ別共通リスト_Click(DirectCast(s.Getデータ_基本(), cデータ_登録_事業所).PK_サービス事業者)
        Assert.Equal("さくら福祉用具", C(Of TextBox)(s2, "txt名称").Text)
        Assert.Equal("さくらふくしようぐ", C(Of TextBox)(s2, "txt名称ふりがな").Text)
    End Sub

    ''' <summary>Under 全サービス (kind 0) the office list beside the office screen names each office, not only its number.</summary>
    <Fact>
    Public Sub OfficeList_AllServicesNamesEachOffice()
        Dim asm = GetType(c画面_基本).Assembly, m = asm.GetType("TelmeVik.m事業所リスト")
        m.GetMethod("事業所リスト_Init").Invoke(Nothing, {New ComboBox})
        m.GetField("JigyosyoListOptionSyurui").SetValue(Nothing, 0)
        m.GetMethod("Renew事業所リスト").Invoke(Nothing, {True})
        Dim lst = DirectCast(PrintJobTests.Friendly(asm.GetType("TelmeVik.Run").GetField("事業所リストForm").GetValue(Nothing), "MyNameList1"), MyNameList)
        Dim row = Enumerable.Range(0, lst.ListCount).Select(Function(i) lst.ListGet(i)).First(Function(d) d.内部キー = "J43")
        Assert.Equal(" ケアプラン室", row.表示テキスト情報(0).表示テキスト)
    End Sub

    ''' <summary>The test-data builder's offices (事業所01…): asked for three, it loads or creates all three (the third was left Nothing).</summary>
    <Fact>
    Public Sub TestDataOffices_AllAskedForAreMade()
        Dim l = DirectCast(GetType(dlg利用者追加).GetMethod("s_createサービス事業所_Forサービスコード生成用", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(New dlg利用者追加, {TelmeVik.fc.AdoObj_Upd, 3}), cデータ_登録_事業所())
        Assert.Equal({"1401000000_0", "1402000000_0", "1403000000_0"}, l.Take(3).Select(Function(o) If(o Is Nothing, "", o.PK_サービス事業者)))
    End Sub

    ''' <summary>A training item entered on the functional-training master is saved and listed when the screen reopens.</summary>
    <Fact>
    Public Sub TrainingMenu_SavedAndListedAgain()
        Dim s As New c登録情報_機能訓練_訓練内容
        s.クライアントForm_Myプログラム開始()
        Dim before = Val(C(Of Label)(s, "lbl登録件数").Text)
        s.Click_新規ボタン(C(Of Button)(s, "btn新規作成"), EventArgs.Empty)
        C(Of MyHistoryCombo)(s, "MyHistoryCombo5")._Myデータ取得または設定 = "上肢"
        C(Of MyHistoryCombo)(s, "MyHistoryCombo2")._Myデータ取得または設定 = "ダンベル運動"
        Assert.True(SaveWithMessages(s))

        Dim s2 As New c登録情報_機能訓練_訓練内容
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal((before + 1) & "件", C(Of Label)(s2, "lbl登録件数").Text)
    End Sub

    ''' <summary>A residence fee entered on 料金情報 is saved and listed when the screen reopens, which shows the fee in its list combos.</summary>
    <Fact>
    Public Sub ResidenceFee_SavedAndListedAgain()
        ' The fee form's controls are declared without names: reached by their field.
        Dim F = Function(x As c画面_基本, n As String) x.Getフォーム_クライアント().GetType().GetProperty(n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(x.Getフォーム_クライアント())
        Dim s As New c登録_保険外サービス画面_居住
        s.クライアントForm_Myプログラム開始()
        Dim before = DirectCast(F(s, "lst有料サービス"), MyGradSelectList).List.Count
        s.Click_新規ボタン(F(s, "btn新規"), EventArgs.Empty)
        DirectCast(F(s, "txt課金コード"), TextBox).Text = "K01" : DirectCast(F(s, "txt課金名称"), TextBox).Text = "管理費"
        Assert.True(SaveWithMessages(s))

        Dim s2 As New c登録_保険外サービス画面_居住
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal(before + 1, DirectCast(F(s2, "lst有料サービス"), MyGradSelectList).List.Count)
    End Sub

    ''' <summary>A room entered on 部屋情報 (floor, name, two beds) is saved under a code that holds its type and floor, and is listed when the screen reopens.</summary>
    <Fact>
    Public Sub RoomMaster_SavedAndListedAgain()
        Dim s As New c登録_NewType_部屋情報画面
        s.クライアントForm_Myプログラム開始()
        Dim before = C(Of MyGradSelectList)(s, "lst問合せ").List.Count
        s.Click_新規ボタン(C(Of Button)(s, "btn新規作成"), EventArgs.Empty)
        Pick(C(Of ComboBox)(s, "cmbフロア"), "2")
        C(Of TextBox)(s, "txt部屋名称").Text = "201" : C(Of TextBox)(s, "txtベッド区分1").Text = "窓側" : C(Of TextBox)(s, "txtベッド区分2").Text = "廊下側"
        Assert.True(SaveWithMessages(s))
        Assert.StartsWith("J20", DirectCast(s.Getデータ_基本(), cデータ_NewType_登録_部屋情報).コード)

        Dim s2 As New c登録_NewType_部屋情報画面
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal(before + 1, C(Of MyGradSelectList)(s2, "lst問合せ").List.Count)
    End Sub

    ''' <summary>A medical-insurance card (社保, 本人, 7 割) entered for the selected client is saved with its symbol-number in half-width and listed when the screen reopens.</summary>
    <Fact>
    Public Sub MedicalInsuranceCard_SavedAndListed()
        AddClient("小林", "六郎")
        Dim s As New c利用者_医療保険_被保画面
        s.クライアントForm_Myプログラム開始()
        C(Of RadioButton)(s, "rdo社保").Checked = True : C(Of RadioButton)(s, "rdo本人").Checked = True : C(Of RadioButton)(s, "rdo減免なし").Checked = True
        C(Of TextBox)(s, "txt保険者番号").Text = "01130012" : C(Of TextBox)(s, "txt保険者名").Text = "協会けんぽ"
        C(Of TextBox)(s, "txt記号_番号").Text = "１２３・４５"
        C(Of MyDate)(s, "date資格取得年月日")._My日付 = #4/1/2024#
        C(Of TextBox)(s, "txt給付割合").Text = "7"
        Assert.True(SaveWithMessages(s))

        Dim s2 As New c利用者_医療保険_被保画面
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal(1, C(Of MyGradSelectList)(s2, "lst被保険者証").List.Count)
        Using c = _fx.Open(SqlServerFixture.Db)
            Assert.Equal("123･45", SqlServerFixture.Rows(c, "Select [記号_番号] From [M_利用者情報_被保険者証_医療] Where [保険者番号] = '01130012'").Rows(0)(0))
        End Using
    End Sub

    ''' <summary>A medical public expense (program 01, law number 13) entered for the selected client is saved and listed when the screen reopens.</summary>
    <Fact>
    Public Sub MedicalPublicExpense_SavedAndListed()
        AddClient("加藤", "八郎")
        Dim s As New c利用者_医療保険_公費画面
        s.クライアントForm_Myプログラム開始()
        C(Of RadioButton)(s, "RadioButton1").Checked = True
        C(Of ComboBox)(s, "cmb負担者番号").Text = "13131010"
        C(Of ComboBox)(s, "cmb受給者番号").Text = "1234567"
        C(Of MyDate)(s, "date有効期間_開始")._My日付 = #4/1/2024#
        C(Of MyDate)(s, "date有効期間_終了")._My日付 = #3/31/2025#
        Assert.True(SaveWithMessages(s))

        Dim s2 As New c利用者_医療保険_公費画面
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal(1, C(Of MyGradSelectList)(s2, "lst公費").List.Count)
    End Sub

    ''' <summary>An option switched on and saved on 初期値情報 (部屋情報の家賃を使う) is shown again when the screen reopens and reaches the cache the room screen asks.</summary>
    <Fact>
    Public Sub Defaults_OptionSavedShownAgainAndCached()
        Dim s As New c登録_初期値情報画面
        s.クライアントForm_Myプログラム開始()
        C(Of CheckBox)(s, "CheckBox15").Checked = True
        ' The care-management weekly full-time hours, which every save asks for (32 to 40).
        C(Of MyNumeric)(s, "txtNum週当たりの常勤勤務時間数").Controls.Find("TextBox1", False)(0).Text = "40"
        Assert.True(Answered(Function() s.InvokeScreen2Data() AndAlso s.IsDataOK(False) AndAlso s.InvokeSaveData("" = s.Getデータ_基本().更新キー)))

        Dim s2 As New c登録_初期値情報画面
        s2.クライアントForm_Myプログラム開始()
        Assert.True(C(Of CheckBox)(s2, "CheckBox15").Checked)
        mCashManager.ReloadCashData()
        Assert.True(mCashManager.m初期値情報.各種登録情報_部屋情報の家賃を使う)
    End Sub

    ''' <summary>定期巡回's 基準時間, the record count and an A4 print offset saved on 初期値情報 are shown again when the screen reopens, and the meal times a save leaves untouched are kept.</summary>
    <Fact>
    Public Sub Defaults_ValuesSavedShownAgainAndMealTimesKept()
        Using c = _fx.Open(SqlServerFixture.Db)
            ' The meal times a new database is given at the program's start.
            SqlServerFixture.Run(c, "Insert Into [M_初期値情報] ([更新キー]) Select NewID() Where Not Exists (Select 1 From [M_初期値情報]); Update [M_初期値情報] Set [食事時間_朝食] = '1900-01-01 07:00:00.000', [食事時間_pmおやつ] = '1900-01-01 15:00:00.000'")
        End Using
        Dim s As New c登録_初期値情報画面
        s.クライアントForm_Myプログラム開始()
        C(Of ComboBox)(s, "cmb定期巡回_基準時間").SelectedIndex = 3
        C(Of MyNumeric)(s, "num介護経過読込み件数").Controls.Find("TextBox1", False)(0).Text = "40"
        C(Of MyNumeric)(s, "numA4よこ_左位置").Controls.Find("TextBox1", False)(0).Text = "3"
        C(Of MyNumeric)(s, "txtNum週当たりの常勤勤務時間数").Controls.Find("TextBox1", False)(0).Text = "40"
        Assert.True(Answered(Function() s.InvokeScreen2Data() AndAlso s.IsDataOK(False) AndAlso s.InvokeSaveData("" = s.Getデータ_基本().更新キー)))

        Dim s2 As New c登録_初期値情報画面
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal("45", C(Of ComboBox)(s2, "cmb定期巡回_基準時間").Text)
        Assert.Equal("40", C(Of MyNumeric)(s2, "num介護経過読込み件数").Controls.Find("TextBox1", False)(0).Text)
        Assert.Equal("3", C(Of MyNumeric)(s2, "numA4よこ_左位置").Controls.Find("TextBox1", False)(0).Text)
        Assert.Equal("07:00|15:00", C(Of MyTime)(s2, "MyTime1").Text & "|" & C(Of MyTime)(s2, "MyTime3").Text)
    End Sub

    ''' <summary>The 通所日付別 records ticked on 初期値情報's tree (入浴記録, 体温 and 水分 unticked, the rest, 機能訓練記録 too, ticked) are saved, ticked so again when the screen reopens and reach the cache 通所日付別 reads.</summary>
    <Fact>
    Public Sub Defaults_DayServiceRecordTicksSavedAndShownAgain()
        Dim leaves = Function(x As c画面_基本) From n In C(Of TreeView)(x, "TreeView1").Nodes.Cast(Of TreeNode)() From l In If(0 = n.Nodes.Count, {n}, n.Nodes.Cast(Of TreeNode)()) Select l
        Dim s As New c登録_初期値情報画面
        s.クライアントForm_Myプログラム開始()
        For Each n In leaves(s)
            n.Checked = Not {"入浴記録", "体温", "水分"}.Contains(n.Text)
        Next
        C(Of MyNumeric)(s, "txtNum週当たりの常勤勤務時間数").Controls.Find("TextBox1", False)(0).Text = "40"
        Assert.True(Answered(Function() s.InvokeScreen2Data() AndAlso s.IsDataOK(False) AndAlso s.InvokeSaveData("" = s.Getデータ_基本().更新キー)))

        Dim s2 As New c登録_初期値情報画面
        s2.クライアントForm_Myプログラム開始()
        Assert.Equal(12, leaves(s2).Count())
        Assert.Equal(String.Join(",", From n In leaves(s) Select n.Text & n.Checked), String.Join(",", From n In leaves(s2) Select n.Text & n.Checked))
        mCashManager.ReloadCashData()
        Assert.True(mCashManager.m初期値情報.通所日付別設定_表示有無_機能訓練記録 AndAlso Not mCashManager.m初期値情報.通所日付別設定_表示有無_入浴記録)
    End Sub

    ''' <summary>A caution entered in a new row for the selected client (kind, text, importance 高) is saved and shows again when the screen reopens.</summary>
    <Fact>
    Public Sub Cautions_RowSavedAndShownAgain()
        AddClient("伊藤", "七子")
        Dim s As c利用者_注意事項 = Nothing
        Answered(Function()
                     s = New c利用者_注意事項
                     s.クライアントForm_Myプログラム開始()
                     s.btn行追加Click(Nothing, EventArgs.Empty)
                     Return True
                 End Function)
        Dim row = DirectCast(C(Of Panel)(s, "Panel追加行").Controls.Find("行_1", False)(0), My利用者_注意事項_行)
        row.画面_分類._Myデータ取得または設定 = "転倒" : row.画面_内容.Text = "歩行時にふらつき" : DirectCast(row.Controls.Find("rb重要度_高", True)(0), RadioButton).Checked = True
        Assert.True(Answered(Function() s.InvokeScreen2Data() AndAlso s.IsDataOK(True) AndAlso s.InvokeSaveData(True)))

        Dim s2 As New c利用者_注意事項
        s2.クライアントForm_Myプログラム開始()
        Dim row2 = DirectCast(C(Of Panel)(s2, "Panel追加行").Controls.Find("行_1", False)(0), My利用者_注意事項_行)
        Assert.Equal("歩行時にふらつき", row2.画面_内容.Text)
        Assert.True(DirectCast(row2.Controls.Find("rb重要度_高", True)(0), RadioButton).Checked)
    End Sub

    ''' <summary>Data clear starts the program again by its name without ".exe", as Windows starts a program: a program so named is found and started.</summary>
    <Fact>
    Public Sub DataClear_RestartStartsTheProgramNamedWithoutExe()
        Dim dir = IO.Path.GetDirectoryName(GetType(StandIns).Assembly.Location)
        Assert.True(TelmeVik.fc.aシステム関係.プログラムの起動(dir & "\SqlServer", True))
    End Sub

    ''' <summary>Data clear, opened by a login user who has a password, reads that user's record (not a closed one) and asks for the password.</summary>
    <Fact>
    Public Sub DataClear_LoginUserWithPasswordIsAsked()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [M_登録情報_職員] ([職員コード],[更新キー],[有効フラグ],[パスワード]) Values ('U90001','U90001','1','pw')")
        End Using
        Dim was = _請求viewer.PropRes.LoginUserId
        _請求viewer.PropRes.LoginUserId = "U90001"
        Try
            Dim d As New c維持管理_データクリア
            Dim f = DirectCast(GetType(c維持管理_データクリア).GetField("クライアントForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d), Form)
            Assert.True(f.Controls.Find("PanelUser", True)(0).Enabled)
        Finally
            _請求viewer.PropRes.LoginUserId = was
        End Try
    End Sub

    ''' <summary>The receivables list's print dialog keeps OK off for an end month before the start month, also after a client is picked (the pick turned it on and the list ran on the inverted months).</summary>
    <Fact>
    Public Sub ReceivablesListDialog_ClientPickKeepsInvertedMonthsRefused()
        Dim key = AddClient("売掛", "一覧")
        cDlg印刷_売掛入金管理一覧.選択済み対象年月_1日_終了 = #4/1/2016#
        cDlg印刷_売掛入金管理一覧.支払い方法_リスト = New List(Of _請求viewer.cComboData) From {New _請求viewer.cComboData("(全てを対象)", "")}
        Dim d As New cDlg印刷_売掛入金管理一覧
        d.クライアントForm_Myプログラム開始()
        Dim cmb終了 = C(Of ComboBox)(d, "cmb対象年月_終了")
        cmb終了.SelectedIndex = cmb終了.Items.Count - 1
        Assert.False(C(Of Button)(d, "OK_Button").Enabled)
        d.カテゴリ別共通リスト_Click(key)
        Assert.False(C(Of Button)(d, "OK_Button").Enabled)
    End Sub
End Class

''' <summary>The TOP screens' statistics as the program counts and shows them.</summary>
<Collection("008 database")>
Public Class TelmeVikTopScreenTests
    Private ReadOnly _fx As TelmeVikDbFixture
    Public Sub New(fx As TelmeVikDbFixture)
        _fx = fx
    End Sub

    ''' <summary>A care-level client with no plan, monitoring or record counts under データなし in all three; a card without 申請区分 (the card screen refuses one) counts as no card, in no row.</summary>
    <Fact>
    Public Sub ServicePlanTop_ClientWithoutPlansCountsAsNoData()
        Dim n(19) As Integer, m(19) As Integer
        Dim sum = Sub(a As Integer())
                      c統計情報.Sum合計_サービス計画書(a(0), a(1), a(2), a(3), a(4), a(5), a(6), a(7), a(8), a(9), a(10), a(11), a(12), a(13), a(14), a(15), a(16), a(17), a(18), a(19))
                  End Sub
        sum(n)
        Using c = _fx.Open(_fx.Db)
            SqlServerFixture.Run(c, "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[性別],[生年月日],[有効フラグ]) Values ('RT1','統計','一','女性','1940/02/03','1');Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[性別],[生年月日],[有効フラグ]) Values ('RT2','統計','二','女性','1940/02/03','1');" &
                "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[PK_被保険者証],[保険者番号],[被保険者番号],[要介護状態区分等],[認定申請_状態],[認定の有効期間_開始],[認定の有効期間_終了],[表示_有効期間_開始],[表示_有効期間_終了]) Values ('RT1','HT1','131011','0000090001','要介護１','4.認定済（新規）','2000/01/01','2099/12/31','2000/01/01','2099/12/31');" &
                "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[PK_被保険者証],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了],[表示_有効期間_開始],[表示_有効期間_終了]) Values ('RT2','HT2','131011','0000090002','要介護２','2000/01/01','2099/12/31','2000/01/01','2099/12/31');Update [K_管理情報] Set [利用者_基本_更新日] = GetDate()")
        End Using
        Try
            mCashManager.ReloadCashData()
            sum(m)
            ' データなし of monitoring (3), progress records (7) and home-care plans (19) each gain one; no other row moves.
            For i = 0 To 19
                Assert.Equal(n(i) + If(i = 3 OrElse i = 7 OrElse i = 19, 1, 0), m(i))
            Next
        Finally
            Using c = _fx.Open(_fx.Db)
                SqlServerFixture.Run(c, "Delete From [M_利用者情報_被保険者証] Where [FK_利用者] In ('RT1','RT2');Delete From [M_利用者_個人] Where [PK_利用者] In ('RT1','RT2');Update [K_管理情報] Set [利用者_基本_更新日] = GetDate()")
            End Using
            mCashManager.ReloadCashData()
        End Try
    End Sub

    ''' <summary>The client TOP's 利用者登録数 boxes are big enough for their widest figure in their own font (a label too small for its text shows nothing here).</summary>
    <Fact>
    Public Sub ClientTop_RegisteredCountBoxesFitTheirFigures()
        Dim f = DirectCast(Activator.CreateInstance(GetType(c画面_基本).Assembly.GetType("TelmeVik.f利用者_TOP画面"), True), System.Windows.Forms.Form)
        For Each name In {"lbl要支援合計", "lbl要介護合計", "lbl不明", "lbl総合計"}
            Dim l = f.Controls.Find(name, True)(0)
            Dim sz = System.Windows.Forms.TextRenderer.MeasureText(c統計情報.EditNum(9999, "##,##0", " 名"), l.Font)
            Assert.True(sz.Width <= l.Width AndAlso sz.Height <= l.Height, name & " " & sz.ToString & " in " & l.Size.ToString)
        Next
        f.Dispose()
    End Sub
End Class
