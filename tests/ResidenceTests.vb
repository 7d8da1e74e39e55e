Imports Xunit
Imports TelmeVik

''' <summary>The residence screens (outings, room booking, residence-service lists) as the program joins them: client class, its form (off-screen), data class, SQL.</summary>
<Collection("008 database")>
Public Class ResidenceTests
    Private ReadOnly _fx As TelmeVikDbFixture

    Public Sub New(fx As TelmeVikDbFixture)
        _fx = fx
    End Sub

    ''' <summary>An overnight stay entered on 外出外泊管理 is saved with the screen's 保存 and listed when the screen opens again.</summary>
    <Fact>
    Public Sub Outing_SavedAndListedAgain()
        Dim s = DailyWorkTests.Started(Of cV4_日常業務_外出外泊)()
        Dim stay As New cデータ_外出外泊("R1") With {.外出外泊_種別 = "外泊", .開始日時 = Date.Today.AddDays(1).AddHours(10), .終了日時 = Date.Today.AddDays(3).AddHours(15),
                                                 .外出外泊先 = "長女宅", .コメント = "帰省", .職員コード = "000001", .報告日時 = Date.Today, .Is更新あり = True}
        CType(PrintJobTests.Friendly(s, "m全外出外泊データリスト"), List(Of cデータ_外出外泊)).Add(stay)
        Assert.True(s.InvokeSaveData(False))

        Assert.Contains(CType(PrintJobTests.Friendly(DailyWorkTests.Started(Of cV4_日常業務_外出外泊)(), "m全外出外泊データリスト"), List(Of cデータ_外出外泊)), Function(o) o.外出外泊先 = "長女宅" AndAlso o.終了日時 = stay.終了日時)
    End Sub

    ''' <summary>日別入居状況 lists a room entered on 部屋情報 with its beds (a new room had no bed list when the bed had no marked day, so the day's move-in flags ended the program).</summary>
    <Fact>
    Public Sub DailyRoomStatus_ListsARegisteredRoomWithItsBeds()
        SavedRoom("301")

        Dim s = DailyWorkTests.Started(Of c施設利用管理_床部屋状況表示)()
        Dim view = TelmeVikClientScreenTests.C(Of Myビュー_施設利用管理_対象日の部屋別)(s, "Myビュー_予約管理_ベッド単位1")
        Dim r = view.Items.Single(Function(d) d.部屋 = "301")
        Dim beds = r.ベッド情報リスト.Select(Function(b) b.ベッド名称).ToList()
        Assert.Equal(2, beds.Count)
        Assert.Contains("窓側", beds) : Assert.Contains("廊下側", beds)
    End Sub

    ''' <summary>日別入居状況 lists a room on 20 April 2017 clicked on its calendar (each bed's day list was sized from that day, not from the month's first day its marks count from, so the day's mark ran past its end).</summary>
    <Fact>
    Public Sub DailyRoomStatus_ListsARoomOnALateAprilDay()
        SavedRoom("303")

        Dim s = DailyWorkTests.Started(Of c施設利用管理_床部屋状況表示)()
        GetType(c施設利用管理_床部屋状況表示).GetMethod("クライアントForm_対象日Change", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(s, {Nothing, #4/20/2017#, Nothing})
        Dim view = TelmeVikClientScreenTests.C(Of Myビュー_施設利用管理_対象日の部屋別)(s, "Myビュー_予約管理_ベッド単位1")
        Assert.Equal(2, view.Items.Single(Function(d) d.部屋 = "303").ベッド情報リスト.Count)
    End Sub

    ''' <summary>A room entered on 部屋情報 (3rd floor, two beds) as the user saves it, the cache reloaded; returns its code.</summary>
    Private Shared Function SavedRoom(name As String) As String
        Dim room As New c登録_NewType_部屋情報画面
        room.クライアントForm_Myプログラム開始()
        room.Click_新規ボタン(TelmeVikClientScreenTests.C(Of Button)(room, "btn新規作成"), EventArgs.Empty)
        Dim floor = TelmeVikClientScreenTests.C(Of ComboBox)(room, "cmbフロア")
        floor.SelectedItem = floor.Items.Cast(Of _請求viewer.cComboData)().First(Function(i) i.内部キー = "3")
        TelmeVikClientScreenTests.C(Of TextBox)(room, "txt部屋名称").Text = name : TelmeVikClientScreenTests.C(Of TextBox)(room, "txtベッド区分1").Text = "窓側" : TelmeVikClientScreenTests.C(Of TextBox)(room, "txtベッド区分2").Text = "廊下側"
        Assert.True(TelmeVikClientScreenTests.Answered(Function() room.InvokeScreen2Data() AndAlso room.IsDataOK(True) AndAlso room.InvokeSaveData(True)))
        mCashManager.ReloadCashData(False)
        Return DirectCast(room.Getデータ_基本(), cデータ_NewType_登録_部屋情報).コード
    End Function

    ''' <summary>居住利用 個人別 lists the days of a resident booked into a room whose month holds its rent, after a click on the resident in the list (the page looked the rent up under a blank code, found none and listed no day).</summary>
    <Fact>
    Public Sub ResidencePerResident_ListsTheBookedResidentsDays()
        Dim code = SavedRoom("302")
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[氏名],[姓_ﾌﾘｶﾞﾅ],[名_ﾌﾘｶﾞﾅ],[性別],[生年月日],[有効フラグ],[高齢者住宅版_入居の利用者]) Values ('KYR6','居住','六郎','居住 六郎','ｷｮｼﾞｭｳ','ﾛｸﾛｳ','男','1940/01/01','1','1')")
            SqlServerFixture.Run(c, "Insert Into [T_入居管理_入居期間管理_部屋予約情報] ([FK_利用者],[FK_部屋コード],[開始日],[終了日],[予約確定フラグ]) Values ('KYR6','" & code & ".1','2016/10/01','2099/12/31','1')")
            ' The month's rent, as 月単位設定's 一括展開 writes it.
            SqlServerFixture.Run(c, "Insert Into [T_実績管理_居住サービス割当] ([FK_利用者],[対象年月],[課金コード],[個数],[単価]) Values ('KYR6',201610,'000000',1,50000)")
            SqlServerFixture.Run(c, "Update [K_管理情報] Set [利用者_基本_更新日] = GetDate()")
        End Using
        mCashManager.ReloadCashData(False)
        GetType(fc).Assembly.GetType("TelmeVik.mFirstCare_共通情報").GetField("Selected付帯サービス_基準年月日").SetValue(Nothing, #10/1/2016#)

        Dim s = DailyWorkTests.Started(Of c利用管理_居住利用_個人別)()
        s.カテゴリ別共通リスト_Click("KYR6")
        Dim days = CType(PrintJobTests.Friendly(s, "m全利用者_居住利用リスト"), List(Of c一覧表示_データクラス))
        Assert.Equal(31, days.Count)
        Assert.All(days, Sub(d) Assert.Equal("KYR6", d.内部キー_FK_利用者))
    End Sub

    ''' <summary>The room-booking pop-up keeps the rounded region it gives its form: Mono clips each paint of the form with it (a disposed one ended the program).</summary>
    <Fact>
    Public Sub RoomBookingPopup_KeepsItsRegion()
        Dim p = TelmeVikClientScreenTests.Answered(Function() New cV4_吹き出し_New予約_部屋("101", Date.Today, False))
        p.InitContorols()
        Using b As New Drawing.Bitmap(1, 1), g = Drawing.Graphics.FromImage(b)
            Assert.False(p.Getフォーム_クライアント().Region.IsEmpty(g))
        End Using
    End Sub

    ''' <summary>
    ''' The footer cell of the residence-service lists draws each of its two lines padded to two lines, so both
    ''' are centred alike: its first line stands higher than the same line alone (under Mono a closing line break
    ''' counted no line, and both lines were drawn over each other).
    ''' </summary>
    <Fact>
    Public Sub FooterCell_DrawsItsTwoLinesOneAboveTheOther()
        Dim top = Function(text As String) As Integer
                      Using grid As New DataGridView With {.Width = 300, .Height = 60}, b As New Drawing.Bitmap(200, 36), g = Drawing.Graphics.FromImage(b)
                          grid.Columns.Add(New MyForeColorColumns)
                          grid.Rows.Add(text)
                          g.Clear(Drawing.Color.White)
                          Dim cell = grid.Rows(0).Cells(0)
                          Dim style As New DataGridViewCellStyle(grid.DefaultCellStyle) With {.WrapMode = DataGridViewTriState.True, .Alignment = DataGridViewContentAlignment.MiddleCenter, .BackColor = Drawing.Color.White}
                          GetType(MyForeColorCell).GetMethod("Paint", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(cell,
                              {g, New Drawing.Rectangle(0, 0, 200, 36), New Drawing.Rectangle(0, 0, 200, 36), 0, DataGridViewElementStates.None, text, text, "", style, New DataGridViewAdvancedBorderStyle, DataGridViewPaintParts.All})
                          For y = 0 To 35
                              For x = 0 To 199
                                  If b.GetPixel(x, y).R < 128 Then Return y
                              Next
                          Next
                          Return 36
                      End Using
                  End Function
        Assert.True(top("対象月件数： 1件" & Environment.NewLine & "対象月合計： \1,000") < top("対象月件数： 1件") - 3)
    End Sub

    ''' <summary>
    ''' 居住利用 月単位設定 draws the captions of its fee columns and the month's counts and sums where the page lays them:
    ''' each label is high enough for its 9-pt text (12 px high, Mono drew none) and the first caption, which the page
    ''' sends to the back, stays before the form's background picture.
    ''' </summary>
    <Fact>
    Public Sub ResidenceMonthlyPage_DrawsItsCaptionsAndTotals()
        GetType(fc).Assembly.GetType("TelmeVik.Run").GetField("PageNo").SetValue(Nothing, 0)
        Dim s = DailyWorkTests.Started(Of c利用管理_居住利用_共通_全利用者)()
        Dim picture = s.画面_背景Picture
        For Each list In {"mLabelカラム名称List", "mLabelカラム件数List", "mLabelカラム金額List"}
            For Each l As Label In CType(PrintJobTests.Friendly(s, list), Label())
                l.Text = If(list.EndsWith("名称List"), "［　　食費　　］", "計 1 件")
                Using b As New Drawing.Bitmap(l.Width, l.Height)
                    l.DrawToBitmap(b, New Drawing.Rectangle(0, 0, b.Width, b.Height))
                    Assert.True(Enumerable.Range(0, b.Height).Any(Function(y) Enumerable.Range(0, b.Width).Any(Function(x) b.GetPixel(x, y).R < 128)), l.Name)
                End Using
                Assert.False(l.Parent Is picture.Parent AndAlso l.Parent.Controls.GetChildIndex(l) > l.Parent.Controls.GetChildIndex(picture), l.Name)
            Next
        Next
    End Sub

    ''' <summary>A doctor's visit (受診) entered on 外出外泊管理: 出る, its question answered, puts the current date and time into the visit's own start boxes.</summary>
    <Fact>
    Public Sub DoctorVisit_LeavingSetsTheStartToNow()
        Using d As New d外出外泊("受診", New cデータ_外出外泊("R1"), New List(Of cデータ_外出外泊), New List(Of cデータ_外出外泊), New List(Of cデータ_予約情報), False, #4/10/2016#)
            d.Show()
            TelmeVikClientScreenTests.Answered(Function()
                                                   DirectCast(d.Controls.Find("radio出る", True)(0), RadioButton).Checked = True
                                                   Return True
                                               End Function)
            Assert.Equal(fc.d日付関係.当日().Date, DirectCast(d.Controls.Find("MyDate1", True)(0), MyDate)._My日付)
            Assert.True(IsDate(d.Controls.Find("MyTime1", True)(0).Text))
        End Using
    End Sub

    ''' <summary>A fixed-price residence item whose amount is 0 is confirmed with OK (its locked amount box showed blank, so OK asked for an amount that could not be typed).</summary>
    <Fact>
    Public Sub FixedPriceItemOfZero_ConfirmedWithOK()
        dlg利用管理詳細設定.課金名称 = "固定テスト" : dlg利用管理詳細設定.Is金額_入力不可 = True : dlg利用管理詳細設定.金額 = 0 : dlg利用管理詳細設定.個数 = 1
        Using d As New dlg利用管理詳細設定
            d.Show()
            TelmeVikClientScreenTests.Answered(Function()
                                                   DirectCast(d.Controls.Find("OK_Button", True)(0), Button).PerformClick()
                                                   Return True
                                               End Function)
            Assert.Equal(DialogResult.OK, d.DialogResult)
        End Using
    End Sub
    ''' <summary>付帯サービス by date, its list scrolled down one row: a row's codes are those of its own day (the codes of the row drawn first on the list were taken).</summary>
    <Fact>
    Public Sub AncillaryServices_ScrolledRowDrawsItsOwnCodes()
        Dim s = DailyWorkTests.Started(Of c付帯サービス設定と表示)()
        Const f = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        GetType(c付帯サービス設定と表示).GetField("mPageNo", f).SetValue(s, 1)
        Dim grid = CType(PrintJobTests.Friendly(PrintJobTests.Friendly(TelmeVikClientScreenTests.C(Of Control)(s, "My一覧SelectList_日常業務_付帯1"), "My一覧SelectList1"), "MyGradSelectList1"), MyGradSelectList)
        Dim days = Enumerable.Range(0, grid._My行数 + 1).ToArray() ' one day more than the list shows
        GetType(c付帯サービス設定と表示).GetField("m利用者日付別_画面表示用List", f).SetValue(s, days.Select(Function(k) Day("K" & k, "051" & k.ToString("000"))).ToArray())
        For Each k In days : grid.ListAdd(New c一覧ComboData(False, "", "", "K" & k)) : Next
        grid._My行頭Index = 1
        Dim cd As c一覧ComboData = Nothing
        s.Display1行分(cd, New c一覧表示_データクラス With {.利用者キャッシュデータ = New cCashRiyosya, .内部キー_更新キー = "K1", .表示用_サービス日 = #4/1/2024#})
        Dim texts = cd.表示テキスト情報.Select(Function(t) t.表示テキスト).ToList()
        Assert.Contains("051001", texts) : Assert.DoesNotContain("051000", texts)
    End Sub

    ''' <summary>付帯サービス's 保存 keeps a day's stand-alone charge stored before its extra-service charge (the list's slots were matched to the stored lines by position, so the extra charge was written over the other one).</summary>
    <Fact>
    Public Sub AncillaryServices_SaveKeepsTheOtherCharges()
        Dim s = DailyWorkTests.Started(Of c付帯サービス設定と表示)()
        mCashManager.mDicHokengaiService("063001") = New cデータ_登録_保険外サービス With {.課金コード = "063001", .介護保険サービス種類との関連 = "1.なし"}
        mCashManager.mDicHokengaiService("063002") = New cデータ_登録_保険外サービス With {.課金コード = "063002", .介護保険サービス種類との関連 = "2.あり"}
        Dim key As String
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Insert Into [T_実績管理_居宅_月間] ([FK_利用者],[PK_実績_居宅月間],[課金情報_リスト]) Values ('R1','F63','1" & vbTab & "063001&r_1" & vbTab & "063002')")
            key = SqlServerFixture.Rows(c, "Select [更新キー] From [T_実績管理_居宅_月間] Where [PK_実績_居宅月間] = 'F63'").Rows(0)(0).ToString()
        End Using
        GetType(c付帯サービス設定と表示).GetField("m利用者日付別_画面表示用List", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(s, {Day(key, "063002")})
        Assert.True(TelmeVikClientScreenTests.Answered(Function() s.InvokeSaveData(False)))
        Using c = _fx.Open(SqlServerFixture.Db)
            Assert.Contains("063001", CStr(SqlServerFixture.Rows(c, "Select [課金情報_リスト] From [T_実績管理_居宅_月間] Where [PK_実績_居宅月間] = 'F63'").Rows(0)(0)))
        End Using
    End Sub

    ''' <summary>付帯サービス by client and month, 居宅 pressed: the filter is on, and the month's count covers the shown clients alone (the 居宅 and 予防 buttons raised no click, and the hidden clients' services were counted too).</summary>
    <Fact>
    Public Sub AncillaryServices_MonthTotalsLeaveOutHiddenClients()
        Dim s = DailyWorkTests.Started(Of c付帯サービス設定と表示)()
        mCashManager.mDicHokengaiService("076001") = New cデータ_登録_保険外サービス With {.課金コード = "076001", .金額 = 100}
        Const f = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim client = Function() New c付帯サービス設定と表示.c一覧_日常業務_月別表示_利用者毎用 With {.付帯サービスリスト = New List(Of String) From {"076001"}, .付帯サービス件数 = New List(Of Integer) From {1}}
        Dim shown = client()
        GetType(c付帯サービス設定と表示).GetField("mPageNo", f).SetValue(s, 3)
        ControlsTests.Press(TelmeVikClientScreenTests.C(Of MyButton)(s, "MyBtn居宅"))
        Assert.Equal(1, s.Option居宅予防)
        GetType(c付帯サービス設定と表示).GetField("m月別表示_利用者毎_全利用者分List", f).SetValue(s, {shown, client()})
        GetType(c付帯サービス設定と表示).GetField("m月別表示_利用者毎_表示用List", f).SetValue(s, {shown})
        GetType(c付帯サービス設定と表示).GetMethod("show合計_金額と件数", f).Invoke(s, Nothing)
        Assert.Equal("対象月件数 1 件", TelmeVikClientScreenTests.C(Of Label)(s, "lbl画面別_対象XX件数").Text)
    End Sub

    ''' <summary>A day of the 付帯サービス list: its first extra-service slot holds code, the other eight are empty.</summary>
    Private Shared Function Day(key As String, code As String) As c付帯サービス設定と表示.c一覧_日常業務_日付別
        Return New c付帯サービス設定と表示.c一覧_日常業務_日付別 With {.更新キー = key, .付帯_サービスコードList = {code, "---", "---", "---", "---", "---", "---", "---", "---"}}
    End Function

    ''' <summary>A press on a 保険外サービス page button asks the page's listeners once (the button's own handler and the common one both asked).</summary>
    <Fact>
    Public Sub PaidServicePageButton_AsksItsListenersOnce()
        GetType(fc).Assembly.GetType("TelmeVik.Run").GetField("クライアントClass").SetValue(Nothing, New c登録_保険外サービス画面_居住)
        Dim bar As New My登録情報_保険外サービスPageButton With {.変更フラグ = True}
        Dim asked = 0
        AddHandler bar._MyButtonsClicking, Sub(b As MyButton, ByRef c As Boolean) asked += 1
        ControlsTests.Press(CType(bar.Controls.Find("btn居住モード", True).Single, MyButton))
        Assert.Equal(1, asked)
    End Sub
End Class
