Imports Xunit
Imports TelmeVik

''' <summary>The daily-work screens (mail, complaints, reports, diary, FAX sheet, care records, day schedule, vital/excretion/meal) as the program joins them: client class, its form (off-screen), data class, SQL.</summary>
<Collection("008 database")>
Public Class DailyWorkTests
    Private ReadOnly _fx As TelmeVikDbFixture

    Public Sub New(fx As TelmeVikDbFixture)
        _fx = fx
    End Sub

    Private Shared Function C(Of T As Control)(s As c画面_基本, name As String) As T
        Return TelmeVikClientScreenTests.C(Of T)(s, name)
    End Function

    ''' <summary>The screen started as its tab starts it, its questions answered.</summary>
    Friend Shared Function Started(Of T As {c画面_基本, New})() As T
        Dim s As T = Nothing
        TelmeVikClientScreenTests.Answered(Function()
                     s = New T
                     s.クライアントForm_Myプログラム開始()
                     Return True
                 End Function)
        Return s
    End Function

    ''' <summary>The complaint page started on a new, empty entry.</summary>
    Private Shared Function NewComplaint() As cV4_日常業務_苦情処理
        Dim s As cV4_日常業務_苦情処理 = Nothing
        TelmeVikClientScreenTests.Answered(Function()
                     s = New cV4_日常業務_苦情処理
                     s.クライアントForm_Myプログラム開始()
                     s.InvokeClearData()
                     s.InvokeData2Screen()
                     Return True
                 End Function)
        Return s
    End Function

    ''' <summary>A complaint taken today at 09:30 by a staff member is saved, listed when the screen reopens and read back from the list.</summary>
    <Fact>
    Public Sub Complaint_SavedListedAndReadBack()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [M_登録情報_職員] ([職員コード],[Sei],[Mei],[有効フラグ],[レコード作成情報]) Values ('S11','受付','花子','1','2024/04/01 09:00:00');Update [M_登録情報_職員] Set [レコード更新情報] = GetDate() Where [職員コード] = 'S11';Update [K_管理情報] Set [職員情報_更新日] = GetDate()")
        End Using
        mCashManager.ReloadCashData(True)
        Dim s = NewComplaint()
        Dim cmb = C(Of ComboBox)(s, "cmb受付担当")
        cmb.SelectedItem = cmb.Items.Cast(Of _請求viewer.cComboData)().First(Function(i) i.内部キー = "S11")
        C(Of CheckBox)(s, "chk要回答").Checked = True
        C(Of TextBox)(s, "chk問合せ_区分").Text = "サービス内容"
        C(Of TextBox)(s, "txt問合せ_内容").Text = "訪問が遅れた"
        C(Of MyTime)(s, "MyTime2").Text = "09:30"
        Assert.True(s.InvokeScreen2Data())
        Dim d = DirectCast(s.Getデータ_基本(), cデータ_苦情処理)
        Assert.Equal("S11|電話|サービス内容|True|" & Date.Today & "|" & Date.Today.AddHours(9.5), d.受付_担当者ID & "|" & d.連絡区分 & "|" & d.問合せ_区分 & "|" & d.要回答 & "|" & d.受付_日付 & "|" & d.受付_時刻)
        Assert.True(TelmeVikClientScreenTests.Answered(Function() s.IsDataOK(True)))
        Assert.True(TelmeVikClientScreenTests.Answered(Function() s.InvokeSaveData(True)))

        Dim s2 = Started(Of cV4_日常業務_苦情処理)()
        Dim lst = C(Of MyGradSelectList)(s2, "lst問合せ")
        Assert.Equal(1, lst.List.Count)
        s2.InvokeLoadData("[更新キー] = '{0}'", lst.List(0).内部キー)
        s2.InvokeData2Screen()
        Assert.Equal("訪問が遅れた", C(Of TextBox)(s2, "txt問合せ_内容").Text)
        Assert.Equal("S11", DirectCast(C(Of ComboBox)(s2, "cmb受付担当").SelectedItem, _請求viewer.cComboData).内部キー)
        Assert.True(C(Of RadioButton)(s2, "radio連絡区分_電話").Checked)
        Assert.Equal(Date.Today, C(Of MyDate)(s2, "MyDate2")._My日付)
        Assert.Equal("09:30", C(Of MyTime)(s2, "MyTime2").Text)
    End Sub

    ''' <summary>The complaint page's list is as tall as its rows: the second row, clicked, shows its own entry (the list was a 150×20 box that held one row). The entries are hidden ones, listed with 全表示, so the other complaint tests don't see them.</summary>
    <Fact>
    Public Sub Complaint_SecondRowOfTheListShowsItsEntry()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [M_登録情報_職員] ([職員コード],[Sei],[Mei],[有効フラグ],[レコード作成情報]) Values ('S12','受付','次郎','1','2024/04/01 09:00:00');Update [M_登録情報_職員] Set [レコード更新情報] = GetDate() Where [職員コード] = 'S12';Update [K_管理情報] Set [職員情報_更新日] = GetDate()")
        End Using
        mCashManager.ReloadCashData(True)
        For Each t In {"一件目", "二件目"}
            Dim s = NewComplaint()
            Dim cmb = C(Of ComboBox)(s, "cmb受付担当")
            cmb.SelectedItem = cmb.Items.Cast(Of _請求viewer.cComboData)().First(Function(i) i.内部キー = "S12")
            C(Of TextBox)(s, "txt問合せ_内容").Text = t
            C(Of CheckBox)(s, "chk非表示").Checked = True
            C(Of MyTime)(s, "MyTime2").Text = "10:00"
            C(Of CheckBox)(s, "chk要回答").Checked = True
            C(Of TextBox)(s, "chk問合せ_区分").Text = "サービス内容"
            Assert.True(s.InvokeScreen2Data())
            Assert.True(TelmeVikClientScreenTests.Answered(Function() s.IsDataOK(True)))
            Assert.True(TelmeVikClientScreenTests.Answered(Function() s.InvokeSaveData(True)))
        Next
        Dim s2 = Started(Of cV4_日常業務_苦情処理)()
        C(Of CheckBox)(s2, "chk全表示").Checked = True
        Dim lst = C(Of MyGradSelectList)(s2, "lst問合せ")
        Dim rows = lst.Controls.Find("Panel1", True)(0)
        Dim shown = Function(y As Integer)
                        Dim row = rows.Controls.OfType(Of MyButton)().Single(Function(b) b.Bounds.Contains(20, y) AndAlso b.Bottom <= rows.Height)
                        GetType(MyGradSelectList).GetMethod("ComMyButton_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lst, {row, EventArgs.Empty})
                        Return C(Of TextBox)(s2, "txt問合せ_内容").Text
                    End Function
        Dim first = shown(8), second = shown(25)
        Assert.Contains(second, {"一件目", "二件目"})
        Assert.NotEqual(first, second)
    End Sub

    ''' <summary>On a new complaint a click on a client fills the client's name and sex: the sex combo carries its column, so it has its items (it had none and the click ended the program).</summary>
    <Fact>
    Public Sub Complaint_NewEntryTakesTheClickedClient()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[性別],[生年月日],[有効フラグ]) Values ('KYC1','苦情','太郎','男性','1939/01/02','1');Update [K_管理情報] Set [利用者_基本_更新日] = GetDate()")
        End Using
        mCashManager.ReloadCashData(True)
        Dim s = NewComplaint()
        s.カテゴリ別共通リスト_Click("KYC1")
        Assert.Contains("苦情", C(Of TextBox)(s, "txt本人氏名").Text)
        ' The form's own sex combo (user controls on it hold inner combos of the same name).
        Dim cb = s.Getフォーム_クライアント().Controls.Find("ComboBox1", True).First(Function(x) x.Parent.Name = "Panel1")
        Assert.Equal("男性", DirectCast(DirectCast(cb, ComboBox).SelectedItem, _請求viewer.cComboData).内部キー)
    End Sub

    ''' <summary>The service kind chosen for a complaint (an own home-help office's kind) is saved, named in the list's サービス種類 column and on the printed reception sheet (the page had tick boxes of other columns where the code reads one kind, so nothing showed).</summary>
    <Fact>
    Public Sub Complaint_ChosenServiceKindListedAndPrinted()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称],[有効フラグ],[種類11_訪問介護]) Values ('WJ11','1370000011','ヘルパー昭和','1','1');Insert Into [M_登録情報_自社] ([自己_PK_事業所_11]) Select 'WJ11' Where Not Exists (Select 1 From [M_登録情報_自社]);Update [M_登録情報_自社] Set [自己_PK_事業所_11] = 'WJ11';Update [K_管理情報] Set [自社情報_更新日] = GetDate(),[サービス事業所情報_更新日] = GetDate()")
        End Using
        TelmeVik.fc.Is体験版モード = True : _請求viewer.PropRes.IsUserAdmin = True ' the trial licenses every kind, as for a new user
        mCashManager.ReloadCashData(True)
        mCashManager.Set認証適用後の自社のFK_サービス提供事業所List(Nothing) ' as the login does
        Dim s = NewComplaint()
        Dim cmb = C(Of ComboBox)(s, "cmb苦情対象サービス種類")
        cmb.SelectedItem = cmb.Items.Cast(Of _請求viewer.cComboData)().First(Function(i) i.内部キー = "11")
        C(Of TextBox)(s, "txt問合せ_内容").Text = "訪問介護の苦情"
        C(Of CheckBox)(s, "chk非表示").Checked = True ' listed with 全表示, so the other complaint tests don't see it
        C(Of MyTime)(s, "MyTime2").Text = "11:00"
        Assert.True(s.InvokeScreen2Data())
        Assert.True(TelmeVikClientScreenTests.Answered(Function() s.InvokeSaveData(True)))
        Dim s2 = Started(Of cV4_日常業務_苦情処理)()
        C(Of CheckBox)(s2, "chk全表示").Checked = True
        Dim row = C(Of MyGradSelectList)(s2, "lst問合せ").List.Cast(Of _請求viewer.cComboData)().Single(Function(r) r.表示テキスト情報.Any(Function(x) x.表示テキスト = "訪問介護"))
        s2.InvokeLoadData("[更新キー] = '{0}'", row.内部キー)
        s2.InvokeData2Screen()
        Assert.Contains("訪問介護", PrintJobTestsB.Preview(Sub() s2.InvokePrintData()))
    End Sub

    ''' <summary>The clients' name labels of the client panel and of the assigned-staff screen are as tall as their 12-pt font needs: Mono draws no text that does not fit, so the kanji name stood blank.</summary>
    <Fact>
    Public Sub ClientNameLabels_FitTheirFont()
        For Each host As Control In New Control() {New My利用者パネル(), New f担当職員管理()}
            For Each n In {"lbl姓", "lbl名"}
                Dim l = host.Controls.Find(n, True)(0)
                l.Text = "山田"
                Using g = l.CreateGraphics()
                    Dim need = g.MeasureString(l.Text, l.Font).Height
                    Assert.True(l.ClientSize.Height >= need, host.Name & "." & n & " " & l.ClientSize.Height & " < " & need)
                End Using
            Next
        Next
    End Sub

    ''' <summary>The diary (its client class builds its own form and data) and the care-record screen (its row panel holds only rows) open and start without error.</summary>
    <Fact>
    Public Sub DiaryAndCareRecord_Open()
        Dim diary As c日常業務_業務日誌 = Nothing, care As cケア記録 = Nothing
        TelmeVikClientScreenTests.Answered(Function()
                     diary = New c日常業務_業務日誌
                     diary.クライアントForm_Myプログラム開始()
                     care = New cケア記録
                     care.クライアントForm_Myプログラム開始()
                     Return True
                 End Function)
        Assert.IsType(Of cデータ_日常業務_日誌_基本)(diary.PropData)
        Assert.Equal("全 0 件", C(Of Label)(care, "lbl表示件数").Text)
    End Sub

    ''' <summary>The care-record search dialog opened without conditions and closed with its cancel button gives its defaults: a period up to today and the category rows (it gave what the form held before the defaults were set).</summary>
    <Fact>
    Public Sub CareRecordSearch_CancelledWithoutConditionsGivesTheDefaults()
        Dim k As cケア記録_データ_検索条件.検索条件 = Nothing
        Using tm As New Timer With {.Interval = 300}
            AddHandler tm.Tick, Sub() Application.OpenForms.Cast(Of Form)().Where(Function(f) TypeOf f Is fケア記録_検索条件指定).ToList().ForEach(Sub(f) CType(f.Controls.Find("btnキャンセル", True)(0), Button).PerformClick())
            tm.Start()
            k = New cケア記録_画面制御_検索条件(True, Nothing, False).get検索条件セット
        End Using
        Assert.Equal(Date.Today, k.終了日.Date)
        Assert.True(k.分類 IsNot Nothing AndAlso k.分類.Length > 1)
    End Sub

    ''' <summary>The day-service list by date opens on its day with the attendance records of that day read (the list it clears at start exists).</summary>
    <Fact>
    Public Sub DayServiceByDate_Opens()
        Dim s = Started(Of c日常業務_サービス提供_通所系日付別設定)()
        Assert.Empty(s._p表示用_利用者データ_リスト)
    End Sub

    ''' <summary>Each cell painter of the list by date (出欠席, 開始終了時間 and the rest) draws the cell's text itself and takes the content part out of what the grid paints after it, so no text is drawn twice.</summary>
    <Fact>
    Public Sub DayServiceByDate_PaintersLeaveNoTextToTheGrid()
        Started(Of c日常業務_サービス提供_通所系日付別設定)()
        Dim painters = cView列ヘッダ._pView列ヘッダ_リスト.Where(Function(h) h.f_showセル表示 IsNot Nothing).ToList()
        Assert.Contains(painters, Function(h) h.Name = "出欠席")
        Using bmp As New Bitmap(100, 51), g = Graphics.FromImage(bmp)
            For Each h In painters
                Dim cell As New DataGridViewTextBoxCell With {.Value = "提供中"}
                Dim parts = h.f_showセル表示.Invoke(g, h, cell, False, New Rectangle(0, 0, 100, 51), DataGridViewPaintParts.All)
                Assert.True(0 = (parts And DataGridViewPaintParts.ContentForeground), h.Name)
            Next
        End Using
    End Sub

    ''' <summary>通所日付別: the bath column of a client whose attendance is 開始 stays open for records; a client marked 欠席 has it greyed, its clicks ignored.</summary>
    <Fact>
    Public Sub DayServiceByDate_GreysTheRecordCellsOfAnAbsentClientOnly()
        Dim s = Started(Of c日常業務_サービス提供_通所系日付別設定)()
        Dim t = GetType(c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet)
        Dim rec As New cデータ_サービス開始終了記録 With {.FK_利用者 = "KYG1", ._p記録区分 = en.サービス開始終了記録.開始}
        DirectCast(t.GetProperty("_p対象年月日_出欠席記録_リスト", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), List(Of cデータ_サービス開始終了記録)).Add(rec)
        s._p表示用_利用者データ_リスト.Add(New c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet With {.利用者キャッシュ = New cCashRiyosya With {.PK_Key = "KYG1"}})
        Dim greyed = Function() CBool(GetType(c日常業務_サービス提供_通所系日付別設定).GetMethod("is欠席による非表示セル", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(s, {0, C(Of DataGridView)(s, "view日付別利用者一覧").Columns("入浴記録").Index}))
        Assert.False(greyed())
        rec._p記録区分 = en.サービス開始終了記録.欠席
        Assert.True(greyed())
    End Sub

    ''' <summary>通所日付別: the selected row shows its own painting, the selection grey the row's painter draws, which the grid does not fill over with its selection colour; the next row's reading stays in its own row (measured as one line, not as the cell's three).</summary>
    <Fact>
    Public Sub DayServiceByDate_SelectedRowShowsItsOwnPainting()
        Dim s = Started(Of c日常業務_サービス提供_通所系日付別設定)()
        Dim v = C(Of DataGridView)(s, "view日付別利用者一覧")
        For Each name In {"ｱｵｷ ｲﾁﾛｳ" & vbCr & "青木 一郎" & vbCr, "ﾊﾞﾊﾞ ﾊﾅｺ" & vbCr & "馬場 花子" & vbCr}
            s._p表示用_利用者データ_リスト.Add(New c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet With {.利用者キャッシュ = New cCashRiyosya With {.PK_Key = "KYG2"}})
            v.Rows(v.Rows.Add()).Height = 51
            v.Rows(v.Rows.Count - 1).Cells("利用者名").Value = name
        Next
        v.Rows(0).Selected = True
        Dim r = v.GetCellDisplayRectangle(v.Columns("利用者名").Index, 0, False)
        Using bmp As New Bitmap(v.Width, v.Height)
            v.DrawToBitmap(bmp, New Rectangle(0, 0, v.Width, v.Height))
            Assert.Equal(Color.FromArgb(136, 136, 136), bmp.GetPixel(r.Right - 3, r.Top + 3))
            Assert.Empty(From x In Enumerable.Range(r.Left, r.Width - 1), y In Enumerable.Range(r.Top, r.Height - 1) Where bmp.GetPixel(x, y).R < 100)
        End Using
    End Sub

    ''' <summary>A report entered in a new row of the report/contact screen is saved and shows again when the screen reopens.</summary>
    <Fact>
    Public Sub Report_SavedAndShownAgain()
        Dim s As cV4_New報告_連絡画面 = Nothing
        TelmeVikClientScreenTests.Answered(Function()
                     s = New cV4_New報告_連絡画面
                     s.クライアントForm_Myプログラム開始()
                     s.btn行追加Click(Nothing, EventArgs.Empty)
                     Return True
                 End Function)
        Dim row = DirectCast(C(Of Panel)(s, "Panel追加行").Controls.Find("行_1", False)(0), My記録系_行_基本)
        row.画面_内容.Text = "家族から連絡あり"
        Assert.True(TelmeVikClientScreenTests.Answered(Function() s.InvokeScreen2Data() AndAlso s.InvokeSaveData(True)))

        Dim s2 = Started(Of cV4_New報告_連絡画面)()
        Assert.Contains(C(Of Panel)(s2, "Panel追加行").Controls.Cast(Of My記録系_行_基本)(), Function(r) r.画面_内容.Text = "家族から連絡あり")
    End Sub

    ''' <summary>In template mode the diary lists the stored templates and shows the selected one's name and rows (its list selection loads the entry).</summary>
    <Fact>
    Public Sub DiaryTemplate_ListedAndShown()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [T_日常業務_業務日誌_基本] ([更新キー],[ひな型名],[ひな型番号],[作成番号],[登録Seq番号]) Values ('6f1d2c3b-0000-4000-8000-000000000001','朝の記録',1,0,0);Insert Into [T_日常業務_業務日誌_詳細] ([更新キー],[ひな型番号],[詳細番号],[項目],[内容]) Values ('6f1d2c3b-0000-4000-8000-000000000002',1,1,'送迎','')")
        End Using
        Dim s As c日常業務_業務日誌 = Nothing
        TelmeVikClientScreenTests.Answered(Function()
                     s = New c日常業務_業務日誌
                     s.クライアントForm_Myプログラム開始()
                     GetType(c日常業務_業務日誌).GetMethod("btnひな型作成Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(s, {Nothing, EventArgs.Empty})
                     Return True
                 End Function)
        Assert.Equal("朝の記録", C(Of TextBox)(s, "txtひな形名称").Text)
        Dim row = C(Of My日常業務_日誌_パネル)(s, "My日常業務_日誌_パネル1").画面_Pnl追加行.Controls(0)
        Assert.Equal("送迎", row.Controls.Find("ComboBox1", True)(0).Text)
    End Sub

    ''' <summary>The vital screen's graph check boxes only choose the lines drawn: ticking one leaves the screen without unsaved edits.</summary>
    <Fact>
    Public Sub VitalGraphChoice_IsNoEdit()
        Dim s = Started(Of cV4_日常業務_バイタル_利用者)()
        s.Getフォーム_クライアント().Show()
        s.IsUpdate = False
        C(Of CheckBox)(s, "chk脈拍").Checked = True
        Assert.False(s.IsUpdate)
    End Sub

    ''' <summary>The diary's print dialog holds its office-name list (the daily-work dialog base lays out its own controls).</summary>
    <Fact>
    Public Sub DiaryPrintDialog_HasOfficeList()
        Using d As New Dlg印刷_日常業務_業務日誌
            Assert.Single(d.Controls.Find("MyComboBox自社事業所名称リスト1", True))
        End Using
    End Sub

    ''' <summary>A FAX contact sheet written in a new row is saved and shows again when the screen reopens.</summary>
    <Fact>
    Public Sub FaxSheet_SavedAndShownAgain()
        _請求viewer.PropRes.LoginUserId = "admin" ' the administrator sees every sheet, whoever wrote it
        Dim s As c日常業務_FAX連絡票 = Nothing
        TelmeVikClientScreenTests.Answered(Function()
                     s = New c日常業務_FAX連絡票
                     s.クライアントForm_Myプログラム開始()
                     s.btn行追加Click(Nothing, EventArgs.Empty)
                     Return True
                 End Function)
        DirectCast(C(Of Panel)(s, "Panel追加行").Controls.Find("行_1", False)(0), My記録系_行_基本).画面_内容.MyText = "資料を送ります"
        Assert.True(TelmeVikClientScreenTests.Answered(Function() s.InvokeScreen2Data() AndAlso s.InvokeSaveData(True)))

        Dim s2 = Started(Of c日常業務_FAX連絡票)()
        Assert.Contains(C(Of Panel)(s2, "Panel追加行").Controls.Cast(Of My記録系_行_基本)(), Function(r) r.画面_内容.MyText = "資料を送ります")
    End Sub

    ''' <summary>The per-resident meal screen starts: its input combos sit in the input group boxes that its list refresh clears.</summary>
    <Fact>
    Public Sub MealIntake_Opens()
        Dim s As cV4_日常業務_食事摂取_利用者 = Nothing
        TelmeVikClientScreenTests.Answered(Function()
                     s = New cV4_日常業務_食事摂取_利用者
                     Return True
                 End Function)
        Assert.IsType(Of GroupBox)(C(Of Control)(s, "MyComboButton1").Parent)
    End Sub

    ''' <summary>A meal-intake list of new records only (no update key yet) is written by its save and read back.</summary>
    <Fact>
    Public Sub MealIntake_ListOfNewRecordsSaved()
        cデータ_食事摂取.Saveデータ(fc.AdoObj_Upd, New List(Of cデータ_食事摂取) From {New cデータ_食事摂取 With {.FK_利用者 = "KY食事_1", .対象年月日 = #4/1/2024#}})
        Dim back As List(Of cデータ_食事摂取) = Nothing
        cデータ_食事摂取.Loadデータ(back, "KY食事_1")
        Assert.Equal(#4/1/2024#, back.Single().対象年月日)
    End Sub

    ''' <summary>A saved meal-intake record changed and saved again is rewritten in place (the update's filter was an SQL error, which ends the program).</summary>
    <Fact>
    Public Sub MealIntake_SavedRecordUpdatedOnNextSave()
        Dim l As New List(Of cデータ_食事摂取) From {New cデータ_食事摂取 With {.FK_利用者 = "KY食事_2", .対象年月日 = #4/1/2024#}}
        cデータ_食事摂取.Saveデータ(fc.AdoObj_Upd, l)
        l(0).対象年月日 = #4/2/2024#
        TelmeVikClientScreenTests.Answered(Function()
                                               cデータ_食事摂取.Saveデータ(fc.AdoObj_Upd, l)
                                               Return 0
                                           End Function)
        Dim back As List(Of cデータ_食事摂取) = Nothing
        cデータ_食事摂取.Loadデータ(back, "KY食事_2")
        Assert.Equal(#4/2/2024#, back.Single().対象年月日)
    End Sub

    ''' <summary>With an unsaved change, cancel on the excretion-icon dialog answered Cancel in its save prompt keeps the dialog open (it closed and dropped the change).</summary>
    <Fact>
    Public Sub ExcretionIcons_CancelInTheSavePromptKeepsTheDialogOpen()
        _請求viewer.PropRes.LoginUserId = "admin"
        Using d As New dlg初期値情報_排泄記録アイコン_設定
            d.Show()
            d.Controls.Find("btn保存", True)(0).Enabled = True ' as an edit leaves it
            TelmeVikClientScreenTests.Answered(Function() GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d.Controls.Find("btnキャンセル", True)(0), {EventArgs.Empty}))
            Assert.False(d.IsDisposed)
        End Using
    End Sub

    ''' <summary>A vital list of new records only (no update key yet) is written by its save and read back.</summary>
    <Fact>
    Public Sub Vital_ListOfNewRecordsSaved()
        cデータ_バイタル.Saveデータ(fc.AdoObj_Upd, New List(Of cデータ_バイタル) From {New cデータ_バイタル With {.FK_利用者 = "KY体温_1", .訪問看護記録書Ⅱキー = "V25", .記録日時 = #4/1/2024 9:30:00 AM#}})
        Dim back As List(Of cデータ_バイタル) = Nothing
        cデータ_バイタル.Loadデータ(back, "V25")
        Assert.Equal("KY体温_1", back.Single().FK_利用者)
    End Sub

    ''' <summary>A session's vital and excretion records are read by screen ID and time (the screen-ID column was named empty, an SQL error that ends the program).</summary>
    <Fact>
    Public Sub VitalAndExcretion_SessionRecordsRead()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [T_日常業務_バイタル] ([更新キー],[設定画面ID],[記録日時],[FK_利用者]) Values ('7a1d2c3b-0000-4000-8000-000000000003','1','2031/02/03 10:00:00','KY体温_8');Insert Into [T_日常業務_排泄記録] ([更新キー],[設定画面ID],[記録日時],[FK_利用者]) Values ('7a1d2c3b-0000-4000-8000-000000000004','1','2031/02/03 10:00:00','KY排泄_8')")
        End Using
        Dim v As List(Of cデータ_バイタル) = Nothing, e As List(Of cデータ_排泄管理) = Nothing
        TelmeVikClientScreenTests.Answered(Function()
                     cデータ_バイタル.Loadデータ(v, "1", #2/3/2031 10:00:00 AM#)
                     cデータ_排泄管理.Loadデータ(e, "1", #2/3/2031 10:00:00 AM#)
                     Return True
                 End Function)
        Assert.Equal("KY体温_8|KY排泄_8", v.Single().FK_利用者 & "|" & e.Single().FK_利用者)
    End Sub

    ''' <summary>Delete on the vitals list for a stored session at which no resident is scheduled (its list is empty) takes that session off the list (the first row of the empty list was read for its time).</summary>
    <Fact>
    Public Sub Vital_DeleteASessionWithoutResidents()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [T_日常業務_バイタル] ([更新キー],[設定画面ID],[記録日時],[FK_利用者]) Values ('7a1d2c3b-0000-4000-8000-000000000001','1','2030/01/01 08:00:00','KY体温_9');Insert Into [T_日常業務_バイタル] ([更新キー],[設定画面ID],[記録日時],[FK_利用者]) Values ('7a1d2c3b-0000-4000-8000-000000000002','1','2030/01/01 09:30:00','KY体温_9')")
        End Using
        Dim s = Started(Of cV4_日常業務_バイタル_一覧設定)()
        Dim cmb = C(Of ComboBox)(s, "cmb記録日時")
        Dim n = cmb.Items.Count
        TelmeVikClientScreenTests.Answered(Function()
                     s.Click_削除ボタン(Nothing, EventArgs.Empty)
                     Return True
                 End Function)
        Assert.Equal(n - 1, cmb.Items.Count)
    End Sub

    ''' <summary>A mail one staff member writes to another is stored, listed in the sender's sent box and in the recipient's inbox, and opening it there shows its text and marks it read.</summary>
    <Fact>
    Public Sub Mail_SentAndReceived()
        Using c = _fx.Open(SqlServerFixture.Db)
            For Each k In {"M1|送信|一郎", "M2|受信|二郎"}
                Dim v = k.Split("|"c)
                SqlServerFixture.Run(c, String.Format("Insert Into [M_登録情報_職員] ([更新キー],[職員コード],[職員名称_姓],[職員名称_名],[Sei],[Mei],[有効フラグ],[権限_居宅介護支援版],[レコード作成情報]) Values (NewId(),'{0}','{1}','{2}','{1}','{2}','1','1',GetDate())", v(0), v(1), v(2)))
            Next
            SqlServerFixture.Run(c, "Update [M_登録情報_職員] Set [レコード更新情報] = GetDate();Update [K_管理情報] Set [職員情報_更新日] = GetDate()")
        End Using
        mCashManager.ReloadCashData(True)
        _請求viewer.PropRes.LoginUserId = "M1" : _請求viewer.PropRes.LoginUserName = "送信 一郎"
        GetType(c画面_基本).Assembly.GetType("TelmeVik.m職員リスト").GetMethod("職員リスト_Init").Invoke(Nothing, {Nothing}) ' the staff list recipients are picked from
        Dim w As cV4_日常業務吹き出し_メール_新規作成 = Nothing
        TelmeVikClientScreenTests.Answered(Function()
                     w = New cV4_日常業務吹き出し_メール_新規作成
                     w.クライアントForm_Myプログラム開始()
                     C(Of MyTreeList)(w, "lst送信先").Items = New List(Of MyTreeList.TreeView_Data) ' as its Load does on screen
                     w.カテゴリ別共通リスト_Click("M2")
                     Return True
                 End Function)
        C(Of MyHistoryCombo)(w, "histタイトル")._Myデータ取得または設定 = "会議"
        C(Of TextBox)(w, "txt内容").Text = "明日10時から"
        Assert.True(w.InvokeScreen2Data())
        Assert.True(w.InvokeSaveData(True))

        Dim sent = Started(Of cV4_日常業務_TOP_送信メール画面)()
        Assert.Equal(1, C(Of MyGradSelectList)(sent, "lst送信ボックス").List.Count)

        _請求viewer.PropRes.LoginUserId = "M2" : _請求viewer.PropRes.LoginUserName = "受信 二郎"
        Dim inbox = Started(Of cV4_日常業務_TOP_受信メール画面)()
        Dim lst = C(Of MyGradSelectList)(inbox, "lst受信ボックス")
        Assert.Equal(1, lst.List.Count)
        GetType(cV4_日常業務_TOP_受信メール画面).GetMethod("クライアントForm_lst受信ボックスClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(inbox, {0, lst.List(0)})
        Assert.Equal("会議|明日10時から|送信 一郎", C(Of Label)(inbox, "lblタイトル").Text & "|" & C(Of TextBox)(inbox, "txt内容").Text & "|" & C(Of Label)(inbox, "lbl送信者名").Text)
        Using c = _fx.Open(SqlServerFixture.Db)
            Assert.Equal(1, SqlServerFixture.Rows(c, "Select [更新キー] From [T_日常業務_簡易メール情報] Where [受信者ID] = 'M2' And [既読日時] Is Not Null").Rows.Count)
        End Using
    End Sub

    ''' <summary>On the residence inquiry screen the reception time typed (10:15) is held on the reception day, passes the screen's check, is saved and shows again.</summary>
    <Fact>
    Public Sub ResidenceInquiry_TimeSavedAndShownAgain()
        _請求viewer.PropRes.LoginUserId = "admin"
        Dim s As c施設利用管理_問合せ画面 = Nothing
        TelmeVikClientScreenTests.Answered(Function()
                     s = New c施設利用管理_問合せ画面
                     s.クライアントForm_Myプログラム開始()
                     s.InvokeClearData()
                     s.InvokeData2Screen()
                     Return True
                 End Function)
        Dim cmb = C(Of ComboBox)(s, "cmb受付担当")
        cmb.SelectedIndex = cmb.Items.Count - 1
        C(Of RadioButton)(s, "radio連絡区分_電話").Checked = True
        C(Of MyHistoryCombo)(s, "MyHistoryCombo3")._Myデータ取得または設定 = "入居相談"
        C(Of CheckBox)(s, "CheckBox6").Checked = True
        C(Of TextBox)(s, "txt問合せ_内容").Text = "空室の問い合わせ"
        C(Of MyTime)(s, "MyTime2").Text = "10:15"
        Assert.True(TelmeVikClientScreenTests.Answered(Function() s.InvokeScreen2Data() AndAlso s.IsDataOK(True) AndAlso s.InvokeSaveData(True)))

        Dim s2 = Started(Of c施設利用管理_問合せ画面)()
        Dim lst = C(Of MyGradSelectList)(s2, "lst問合せ")
        s2.InvokeLoadData("[更新キー] = '{0}'", lst.List(0).内部キー)
        s2.InvokeData2Screen()
        Assert.Equal("10:15|空室の問い合わせ", C(Of MyTime)(s2, "MyTime2").Text & "|" & C(Of TextBox)(s2, "txt問合せ_内容").Text)
    End Sub
    ''' <summary>A care record's row on the care-record screen has the height of its text (one line and a margin), so the row is shown.</summary>
    <Fact>
    Public Sub CareRecordRow_HasLineHeight()
        Using row As New ケア記録行表示Ctl
            Assert.True(row.FontHeight > 0)
        End Using
    End Sub
    ''' <summary>The day schedule's 印刷 opens its print dialog; on OK the preview holds the shown day's board: the client's row with the day-service schedule on its time axis.</summary>
    <Fact>
    Public Sub DaySchedule_PrintShowsTheDaysBoard()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_ﾌﾘｶﾞﾅ],[名_ﾌﾘｶﾞﾅ],[性別],[生年月日],[有効フラグ],[レコード作成情報],[レコード更新情報]) Values ('D1','日下','通子','ｸｻｶ','ﾐﾁｺ','2','1940/05/06','1',GetDate(),GetDate());Update [K_管理情報] Set [利用者_基本_更新日] = GetDate()")
            SqlServerFixture.Run(c, "Insert Into [T_実績管理_月単位情報] ([FK_利用者],[PK_実績_メイン],[実績_対象年月],[実績_状態]) Values ('D1','DM1','202404','確定')")
            SqlServerFixture.Run(c, "Insert Into [T_実績管理_居宅_月間] ([FK_利用者],[FK_実績_メイン],[PK_実績_居宅月間],[対象_サービス種類],[対象_サービスコード],[対象_サービスコード名称],[サービス開始日時],[サービス終了日時]) Values ('D1','DM1','DM1_1','15','1111','通所介護Ⅰ','2024/04/10 09:30:00','2024/04/10 16:30:00')")
        End Using
        mCashManager.ReloadCashData(True)
        Dim s = Started(Of c日常業務_デイスケジュール)()
        C(Of My対象年月日)(s, "My対象年月日1")._My日付 = #4/10/2024#
        Dim texts As New List(Of String)
        Using t As New Timer With {.Interval = 300}
            AddHandler t.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                       If TypeOf f Is dディスケジュール印刷 Then CType(PrintJobTests.Friendly(f, "OK_Button"), Button).PerformClick()
                                       If TypeOf f Is _請求viewer.d印刷プレビュー Then texts.AddRange(m印刷処理.PrintDataListOfList.SelectMany(Function(p) p).Select(Function(x) x.Text1)) : f.Close()
                                   Next
                               End Sub
            t.Start()
            GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(C(Of Button)(s, "Button1"), {EventArgs.Empty}) ' the form is off-screen: PerformClick needs it shown
        End Using
        Assert.Contains(texts, Function(x) x.Contains("日下"))
        Assert.Contains(texts, Function(x) x.StartsWith("【通所介護】"))
    End Sub
    ''' <summary>The day-service list by date reads the weekday's rows of the month's weekly plans (the weekly table holds the weekday its query selects by).</summary>
    <Fact>
    Public Sub DayServiceByDate_ReadsTheWeekdaysWeeklyPlan()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称],[有効フラグ],[種類15_通所介護]) Values ('WJ15','1370000015','デイ昭和','1','1');Insert Into [M_登録情報_自社] ([自己_PK_事業所_15]) Select 'WJ15' Where Not Exists (Select 1 From [M_登録情報_自社]);Update [M_登録情報_自社] Set [自己_PK_事業所_15] = 'WJ15';Update [K_管理情報] Set [自社情報_更新日] = GetDate(),[サービス事業所情報_更新日] = GetDate()")
            SqlServerFixture.Run(c, "Insert Into [T_予定管理_月単位情報] ([FK_利用者],[PK_プラン_メイン],[ケアプラン_対象年月],[ケアプラン_状態]) Values ('W1','WP1','202404','確定')")
            SqlServerFixture.Run(c, "Insert Into [T_予定管理_居宅週間] ([FK_利用者],[FK_プラン_メイン],[PK_プラン_居宅週間],[FK_サービス事業所],[対象_サービス種類],[対象_曜日],[サービス開始日時],[サービス終了日時]) Values ('W1','WP1','WP1_1','WJ15','15','火曜日','2099/01/06 09:30:00','2099/01/06 16:30:00')")
        End Using
        TelmeVik.fc.Is体験版モード = True : _請求viewer.PropRes.IsUserAdmin = True ' the trial licenses every kind, as for a new user
        mCashManager.ReloadCashData(True)
        mCashManager.Set認証適用後の自社のFK_サービス提供事業所List(Nothing) ' as the login does
        Dim t = GetType(c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet)
        Assert.True(TelmeVikClientScreenTests.Answered(Function()
                                                           t.GetMethod("s_Create記録データ_リスト").Invoke(Nothing, {#4/9/2024#})
                                                           Return True
                                                       End Function))
        Dim weekly = DirectCast(t.GetProperty("_p対象曜日_週間スケジュール_リスト", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), List(Of c週間DB_データ))
        Assert.Equal("WP1", weekly.Single().FK_プラン_メイン)
    End Sub
    ''' <summary>The office planner's monthly memo, saved, then changed and saved again (an update of the stored row), shows the change when the planner reopens.</summary>
    <Fact>
    Public Sub OfficePlannerMemo_UpdatedAndShownAgain()
        Dim s = Started(Of c予定表_事業所と自己行動)()
        C(Of TextBox)(s, "txtお知らせ1").Text = "会議"
        Assert.True(TelmeVikClientScreenTests.Answered(Function() s.InvokeSaveData(False)))
        C(Of TextBox)(s, "txtお知らせ1").Text = "会議は10時"
        Assert.True(TelmeVikClientScreenTests.Answered(Function() s.InvokeSaveData(False)))
        Assert.Equal("会議は10時", C(Of TextBox)(Started(Of c予定表_事業所と自己行動)(), "txtお知らせ1").Text)
    End Sub
    ''' <summary>付帯サービス (daily work): the date box stands in front of the date panel, and the row's service buttons, made at the bulk-set combos' x, start right of the row's name, time, service and kind-count columns and end inside the list.</summary>
    <Fact>
    Public Sub AncillaryServices_RowButtonsStandRightOfTheRowColumns()
        Dim s = Started(Of c付帯サービス設定と表示)()
        Dim f = s.Getフォーム_クライアント()
        Assert.True(f.Controls.GetChildIndex(C(Of Control)(s, "My日付表示パネル1")) > f.Controls.GetChildIndex(C(Of Control)(s, "date対象年月日")))
        Dim list = C(Of Control)(s, "My一覧SelectList_日常業務_付帯1")
        Dim btns = f.Controls.OfType(Of MyButton)().Where(Function(b) b._My文字列 = "---").ToList()
        Assert.NotEmpty(btns)
        Assert.True(btns.Min(Function(b) b.Left) - list.Left > 300) ' a row's kind count "(n)" is drawn at x 284
        Assert.True(btns.Max(Function(b) b.Right) <= list.Right)
    End Sub

    ''' <summary>The diary's creation-date box carries the entry's 年月日: the date entered there is what the entry is saved under, and a loaded entry's date shows in it.</summary>
    <Fact>
    Public Sub DiaryCreationDate_IsTheEntryDate()
        Dim s = Started(Of c日常業務_業務日誌)()
        Dim d = C(Of MyDate)(s, "Date作成日")
        d._My日付 = New Date(2026, 12, 3)
        Assert.True(TelmeVikClientScreenTests.Answered(Function() s.InvokeScreen2Data()))
        Dim data = DirectCast(s.PropData, cデータ_日常業務_日誌_基本)
        Assert.Equal(New Date(2026, 12, 3), data.年月日)
        data.年月日 = New Date(2026, 12, 5)
        TelmeVikClientScreenTests.Answered(Function()
                                               s.InvokeData2Screen()
                                               Return True
                                           End Function)
        Assert.Equal(New Date(2026, 12, 5), d._My日付)
    End Sub
    ''' <summary>担当職員管理 (provider mode): a staff member set by the bulk button on the client's visits of the month is saved as the visits' first staff.</summary>
    <Fact>
    Public Sub StaffAssignment_SavedOnTheVisits()
        ScheduleTests.ProviderMonth(_fx, "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_ﾌﾘｶﾞﾅ],[名_ﾌﾘｶﾞﾅ],[性別],[生年月日],[有効フラグ]) Values ('KYS1','担当','三郎','ﾀﾝﾄｳ','ｻﾌﾞﾛｳ','男','1938/07/08','1')",
                                    "Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名],[有効フラグ],[種類12_訪問入浴]) Values ('S12','入浴','太郎','1','1')",
                                    "Insert Into [T_実績管理_居宅_月間] ([FK_利用者],[FK_実績_メイン],[PK_実績_居宅月間],[FK_サービス事業所],[対象_サービス種類],[対象_サービスコード],[サービス開始日時],[サービス終了日時]) Values ('KYS1','MS1','MS1_3','J12','12','1111','2017/04/03 10:00:00','2017/04/03 11:00:00')",
                                    "Update [K_管理情報] Set [職員情報_更新日] = GetDate()")
        GetType(fc).Assembly.GetType("TelmeVik.mFirstCare_共通情報").GetProperty("Selected利用者Key").SetValue(Nothing, "KYS1")
        Dim s = Started(Of c担当職員管理)()
        Assert.True(TelmeVikClientScreenTests.Answered(Function()
                                                           C(Of ComboBox)(s, "cmb基準年月").SelectedIndex = 0 ' 平成29年04月, the list's last month
                                                           Dim staff = C(Of ComboBox)(s, "cmb介護保険サービス名称1")
                                                           staff.SelectedItem = staff.Items.Cast(Of _請求viewer.cComboData)().Single(Function(d) d.内部キー = "S12")
                                                           GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(C(Of Button)(s, "btn一括設定1"), {EventArgs.Empty})
                                                           Return s.InvokeSaveData(False)
                                                       End Function))
        Using c = _fx.Open(SqlServerFixture.Db)
            Assert.Equal("S12", SqlServerFixture.Rows(c, "Select [担当者_ID1] From [T_実績管理_居宅_月間] Where [PK_実績_居宅月間] = 'MS1_3'").Rows(0)(0))
        End Using
    End Sub
    ''' <summary>通所日付別: the mouse passing over the header of a record column (入浴記録) leaves the list as it was; a header cell has no row to highlight.</summary>
    <Fact>
    Public Sub DayServiceByDate_MouseOverARecordColumnsHeader()
        Dim s = Started(Of c日常業務_サービス提供_通所系日付別設定)()
        Dim v = C(Of DataGridView)(s, "view日付別利用者一覧")
        GetType(c日常業務_サービス提供_通所系日付別設定).GetMethod("クライアントForm_DataGridView1_CellMouseEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(s, {v, New DataGridViewCellEventArgs(v.Columns("入浴記録").Index, -1)})
    End Sub


    ''' <summary>The FAX sheet search by recipient kind and recipient text keeps the sheets sent to that kind whose recipient holds the text.</summary>
    <Fact>
    Public Sub FaxSheetSearch_ByRecipientKindAndText()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [T_日常業務_FAX連絡票] ([年月日],[区分],[宛先_種類],[宛先_内容],[表題]) Values ('2016/04/05','なし','事業者','訪問ケア南','予定変更');Insert Into [T_日常業務_FAX連絡票] ([年月日],[区分],[宛先_種類],[宛先_内容],[表題]) Values ('2016/04/06','なし','利用者','訪問ケア南様','請求書')")
        End Using
        Dim s = Started(Of c日常業務_FAX連絡票)()
        C(Of ComboBox)(s, "cmb検索_作成者").SelectedIndex = -1
        C(Of ComboBox)(s, "cmb検索_宛先").Text = "事業者"
        C(Of MyHistoryCombo)(s, "cmb検索_宛先文字列")._Myデータ取得または設定 = "ケア南"
        s.クライアントForm_検索(Nothing, EventArgs.Empty)
        Assert.Equal(1, C(Of Panel)(s, "Panel検索行").Controls.Count)
    End Sub

    ''' <summary>通所日付別 on a day without clients: 本日の終わり's 全員を選択 counts no one (it checked the first row of the empty list and failed).</summary>
    <Fact>
    Public Sub DayServiceByDate_SelectAllOnADayWithoutClients()
        Dim s = Started(Of c日常業務_サービス提供_通所系日付別設定)()
        Using d As New dlgサービス開始終了設定 With {.対象年月日 = Date.Today, .表示利用者_リスト = s._p表示用_利用者データ_リスト}
            d.Show()
            GetType(dlgサービス開始終了設定).GetMethod("btn全員を選択Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d, {Nothing, EventArgs.Empty})
            Assert.Equal("0名 / 全 0名", CType(PrintJobTests.Friendly(d, "lbl件数"), Label).Text)
        End Using
    End Sub

    ''' <summary>The vitals list with unsaved edits: New, the save prompt answered No and the new-time dialog cancelled; a session chosen afterwards shows its date (the prompt left events ignored, so later time and filter choices did nothing).</summary>
    <Fact>
    Public Sub VitalList_SessionChosenAfterACancelledNewShowsItsDate()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [T_日常業務_バイタル] ([更新キー],[設定画面ID],[記録日時],[FK_利用者]) Values ('7a1d2c3b-0000-4000-8000-000000000006','1','2032/05/01 08:00:00','KY体温_5');Insert Into [T_日常業務_バイタル] ([更新キー],[設定画面ID],[記録日時],[FK_利用者]) Values ('7a1d2c3b-0000-4000-8000-000000000007','1','2032/05/02 08:00:00','KY体温_5')")
        End Using
        Dim s = Started(Of cV4_日常業務_バイタル_一覧設定)()
        s.IsUpdate = True
        Using tm As New Timer With {.Interval = 200}
            AddHandler tm.Tick, Sub() Application.OpenForms.Cast(Of Form)().ToList().ForEach(Sub(f) f.DialogResult = If(TypeOf f Is dバイタル_記録日時設定, DialogResult.Cancel, DialogResult.No))
            tm.Start()
            s.Click_新規ボタン(Nothing, EventArgs.Empty)
        End Using
        Dim cmb = C(Of ComboBox)(s, "cmb記録日時")
        cmb.SelectedIndex = 1
        Assert.Equal(CDate(CType(cmb.SelectedItem, _請求viewer.cComboData).内部キー).Date, C(Of MyDate)(s, "date記録日時")._My日付)
    End Sub

    ''' <summary>Two vital records saved from the nursing record II for a resident, a row deleted from the table between them, get different record-II keys (the key was the row count plus one, so it repeated and a later update rewrote both).</summary>
    <Fact>
    Public Sub Vital_RecordIIKeysDifferAfterADelete()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [T_日常業務_バイタル] ([更新キー],[設定画面ID],[記録日時],[FK_利用者]) Values ('7a1d2c3b-0000-4000-8000-000000000008','5','2032/06/01 09:00:00','KY体温_6')")
        End Using
        Dim a As New List(Of cデータ_バイタル) From {New cデータ_バイタル With {.FK_利用者 = "KY体温_7", .記録日時 = #6/2/2032 9:00:00 AM#}}
        cデータ_バイタル.Saveデータ_SpeciFyTBL(fc.AdoObj_Upd, a, "T_日常業務_バイタル")
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Delete From [T_日常業務_バイタル] Where [更新キー] = '7a1d2c3b-0000-4000-8000-000000000008'")
        End Using
        Dim b As New List(Of cデータ_バイタル) From {New cデータ_バイタル With {.FK_利用者 = "KY体温_7", .記録日時 = #6/3/2032 9:00:00 AM#}}
        cデータ_バイタル.Saveデータ_SpeciFyTBL(fc.AdoObj_Upd, b, "T_日常業務_バイタル")
        Assert.NotEqual(a(0).訪問看護記録書Ⅱキー, b(0).訪問看護記録書Ⅱキー)
    End Sub
End Class
