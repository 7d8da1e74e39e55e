' 008's TMS upload through FcTmgProvider.TmgUploader against the TMS stand-in (stubs/TmsService) and the SQL Server stand-in, both on free loopback ports.
''' <summary>The SQL stand-in with the program's K_管理情報 and client/staff tables, the TMS stand-in with cloud ID C0001 registered, and FcTmgProvider's settings pointing at both.</summary>
Public Class TmsFixture
    Inherits SqlServerFixture
    Implements IDisposable
    Public ReadOnly TmsDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "ttms_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _proc As Process

    Public Sub New()
        ' the tables as the program creates them from its schema text
        Dim schema = New Resources.ResourceManager("TelmeVik.Resources", Reflection.Assembly.Load("TelmeVik")).GetString("CreateTable_SQL_V5_居宅版")
        Using c = Open(Db)
            For Each t In {"K_管理情報", "M_利用者_個人", "M_登録情報_職員", "T_請求管理_売上情報CSV"}
                Run(c, Text.RegularExpressions.Regex.Match(schema, "CREATE TABLE \[dbo\]\.\[" & t & "\] \(.*?\) ON \[PRIMARY\]", Text.RegularExpressions.RegexOptions.Singleline).Value)
            Next
            Run(c, "Insert Into [K_管理情報] ([クラウドID]) Values ('C0001')")
        End Using
        Dim tmsPort As Integer
        _proc = StandIns.Start("TmsService.exe", tmsPort, TmsDir, "C0001")
        IO.Directory.CreateDirectory(TmsDir)
        Dim ini = IO.Path.Combine(TmsDir, "FirstCare.ini")
        IO.File.WriteAllText(ini, "[MSEE]" & vbCrLf & "ds=127.0.0.1," & Port & vbCrLf & "instance=" & vbCrLf & "db=" & Db & vbCrLf)
        Dim settings = GetType(FcTmgProvider.TmgUploader).Assembly.GetType("FcTmgProvider.My.MySettings")
        Dim s = CType(settings.GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
        s("TmgServiceUrl") = String.Format("http://127.0.0.1:{0}/tms/", tmsPort)
        s("IniFile") = ini
    End Sub

    ''' <summary>Points 008's own database access (its ini, PropRes and fc's ado objects) at the stand-in.</summary>
    Public Sub Use008()
        TelmeVik.fc.IniFc = New _請求viewer.cIniFile(IO.Path.Combine(TmsDir, "FirstCare.ini"))
        _請求viewer.PropRes.SQL_DbName = ""
        TelmeVik.fc._AdoObj_CloseAll()
    End Sub

    Public Sub DisposeTms() Implements IDisposable.Dispose
        StandIns.Stop(_proc, TmsDir)
        Dispose()
    End Sub
End Class

<Xunit.Collection("viewer ini")>
Public Class TmsTests
    Implements Xunit.IClassFixture(Of TmsFixture)

    Private ReadOnly _fx As TmsFixture
    Private ReadOnly _uploader As New FcTmgProvider.TmgUploader

    Public Sub New(fx As TmsFixture)
        _fx = fx
        SetCloudId("C0001")
    End Sub

    ''' <summary>Runs statements on the database and closes the sessions before and after, as the stand-in makes a new login wait while another session that used a table stays open.</summary>
    Private Sub Sql(ParamArray statements As String())
        SqlClient.SqlConnection.ClearAllPools()
        Using c = _fx.Open(SqlServerFixture.Db)
            For Each st In statements
                SqlServerFixture.Run(c, st)
            Next
        End Using
        SqlClient.SqlConnection.ClearAllPools()
    End Sub

    Private Sub SetCloudId(id As String)
        Sql("Update [K_管理情報] Set [クラウドID] = '" & id & "'")
    End Sub

    ''' <summary>What the stand-in keeps for cloud ID C0001 under the names matching pattern, oldest first.</summary>
    Private Function Stored(pattern As String) As String()
        Return IO.Directory.GetFiles(IO.Path.Combine(_fx.TmsDir, "C0001"), pattern).OrderBy(Function(f) f).Select(Function(f) IO.File.ReadAllText(f)).ToArray()
    End Function

    <Xunit.Fact>
    Public Sub MonthsSalesReachTheServiceAsTheScreenJoinsThem()
        ' header and rows quoted field by field, joined with CRLF, as c画面_TMS_アップロード sends them
        Dim csv = String.Join(vbCrLf, {
            """クラウドID"",""FK_利用者"",""利用者名"",""対象年月"",""事業所番号"",""レコード区分"",""サービス種類"",""費用総額"",""利用者負担額""",
            """C0001"",""K001"",""山田　花子"",""202405"",""1470000001"",""1"",""11"",""52340"",""5234""",
            """C0001"",""K002"",""佐藤　一郎"",""202405"",""1470000001"",""7"",""99"",""3000"",""3000"""})
        Xunit.Assert.Equal(FcTmgProvider.TmgUploaderResult.成功, _uploader.CheckCloudId())
        Xunit.Assert.Equal(FcTmgProvider.TmgUploaderResult.成功, _uploader.UploadWith売上情報(csv))
        Xunit.Assert.Equal(csv, Stored("sales_*.csv").Last())
    End Sub

    <Xunit.Fact>
    Public Sub ResidentsAndStaffAllRowsThenOnlyTheChangedOnes()
        Sql("Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[被保険者番号],[有効フラグ],[レコード作成情報],[レコード更新情報]) Values ('A1','山田','花子','0000012345','1','2024/04/01 09:00:00','2024/04/02 10:00:00')",
            "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[被保険者番号],[有効フラグ],[レコード作成情報],[レコード更新情報]) Values ('A2','佐藤','一郎','0000067890','1','2024/04/01 09:00:00','2024/04/02 10:00:00')",
            "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[レコード作成情報],[レコード削除情報]) Values ('A3','鈴木','消子','2024/04/01 09:00:00','2024/04/03 11:00:00')",
            "Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名],[職員名称_姓F],[職員名称_名F],[有効フラグ],[レコード作成情報]) Values ('S01','田中','ケア子','たなか','けあこ','1','2024/04/01 09:00:00')")
        Xunit.Assert.Equal(FcTmgProvider.TmgUploaderResult.成功, _uploader.Upload利用者職員情報(True))
        Dim residents = Stored("residents_*_all.csv").Last().Split({vbCrLf}, StringSplitOptions.None)
        Xunit.Assert.Equal(3, residents.Length)
        Xunit.Assert.StartsWith("PK_利用者,対象年月,姓,名,", residents(0))
        Xunit.Assert.StartsWith("A1,,山田,花子,", residents(1))
        Xunit.Assert.Contains(",0000067890,", residents(2))
        Xunit.Assert.StartsWith("S01,田中,ケア子,たなか,けあこ,", Stored("staff_*_all.csv").Last().Split({vbCrLf}, StringSplitOptions.None)(1))

        ' A2 changes after the upload: only its row goes the next time, with the new name.
        Sql("Update [M_利用者_個人] Set [名] = '次郎', [レコード更新情報] = '" & Now.AddSeconds(1).ToString("yyyy/MM/dd HH:mm:ss") & "' Where [PK_利用者] = 'A2'")
        Xunit.Assert.Equal(FcTmgProvider.TmgUploaderResult.成功, _uploader.Upload利用者職員情報(False))
        Dim changed = Stored("residents_??????????????.csv").Last().Split({vbCrLf}, StringSplitOptions.None)
        Xunit.Assert.Equal(2, changed.Length)
        Xunit.Assert.StartsWith("A2,,佐藤,次郎,", changed(1))
        Xunit.Assert.Single(Stored("staff_??????????????.csv").Last().Split({vbCrLf}, StringSplitOptions.None))
    End Sub

    <Xunit.Fact>
    Public Sub CloudIdTheServiceDoesNotKnowIsRefused()
        SetCloudId("C9999")
        Xunit.Assert.Equal(FcTmgProvider.TmgUploaderResult.クラウドID未登録, _uploader.CheckCloudId())
        Xunit.Assert.Equal(FcTmgProvider.TmgUploaderResult.クラウドID未登録, _uploader.UploadWith売上情報("""クラウドID""" & vbCrLf & """C9999"""))
        Xunit.Assert.False(IO.Directory.Exists(IO.Path.Combine(_fx.TmsDir, "C9999")))
    End Sub
    ''' <summary>Runs the worker of 008's TMS screen (c画面_TMS_アップロード) as its upload button starts it after the billing calculation, without the screen; returns the result it shows.</summary>
    Private Function RunScreenJob(請求結果 As List(Of TelmeVik.cデータ_請求_利用者請求書)) As String
        _fx.Use008()
        Dim t = GetType(TelmeVik.c画面_TMS_アップロード), flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim job = Runtime.Serialization.FormatterServices.GetUninitializedObject(t)
        t.GetField("dlg", flags).SetValue(job, New TelmeVik.dlgTMS_アップロード利用者一覧選択 With {.請求計算結果_利用者リスト = 請求結果})
        t.GetField("m請求計算_対象年月YYYYMM_Int", flags).SetValue(job, 202405)
        Dim e As New ComponentModel.DoWorkEventArgs(Nothing)
        t.GetMethod("BackgroundWorker1_DoWork", flags).Invoke(job, {Nothing, e})
        TelmeVik.fc._AdoObj_CloseAll()
        SqlClient.SqlConnection.ClearAllPools()
        Return CStr(e.Result)
    End Function

    Private Function History() As DataRow()
        Using c = _fx.Open(SqlServerFixture.Db)
            Return SqlServerFixture.Rows(c, "Select [対象年月],[実行結果],[CSVデータ] From [T_請求管理_売上情報CSV]").Select()
        End Using
    End Function

    <Xunit.Fact>
    Public Sub ScreenUploadsTheBilledMonthAndKeepsItInTheHistory()
        TelmeVik.cデータ_請求_利用者請求書.請求対象年月 = #5/1/2024#
        TelmeVik.cデータ_請求_利用者請求書.サービス提供_事業所番号 = "1470000001"
        Dim 請求 As New TelmeVik.cデータ_請求_利用者請求書 With {.FK_利用者 = "K001", .氏名 = "山田　花子", .保険者番号 = "140001", .被保険者番号 = "0000012345", .TMS_有効フラグ = True, .医療費控除額 = 1200}
        Xunit.Assert.Equal("成功：アップロードは完了しました。", RunScreenJob(New List(Of TelmeVik.cデータ_請求_利用者請求書) From {請求}))
        Dim sent = Stored("sales_*.csv").Last().Split({vbCrLf}, StringSplitOptions.None)
        Xunit.Assert.Equal(2, sent.Length)
        Xunit.Assert.StartsWith("""クラウドID"",""FK_利用者"",""利用者名"",""対象年月"",""事業所番号""", sent(0))
        Xunit.Assert.StartsWith("""C0001"",""K001"",""山田　花子"",""202405"",""""", sent(1))
        Xunit.Assert.Contains("""医療費控除額""", sent(1))
        Dim row = History().Single(Function(r) CStr(r("実行結果")).StartsWith("成功"))
        Xunit.Assert.Equal(202405, CInt(row("対象年月")))
        Xunit.Assert.Contains("K001", CStr(row("CSVデータ")))
    End Sub

    <Xunit.Fact>
    Public Sub ScreenRefusesAMonthWithNothingBilledAndLogsIt()
        Dim before = Stored("sales_*.csv").Length
        Xunit.Assert.Equal("失敗：アップロードするデータがありませんでした。", RunScreenJob(New List(Of TelmeVik.cデータ_請求_利用者請求書)))
        Xunit.Assert.Equal(before, Stored("sales_*.csv").Length)
        Xunit.Assert.Contains(History(), Function(r) CStr(r("実行結果")) = "失敗：アップロードするデータがありませんでした。")
    End Sub

    <Xunit.Fact>
    Public Sub BillingMonthChoicesStopAtAHundredWithoutAnEmptyOne()
        ' April 2012 lies more than a hundred months back, so the list is cut at a hundred
        Dim months = CType(GetType(TelmeVik.dlgTMS_アップロード利用者一覧選択).GetMethod("makeCmb対象年月", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, Nothing), _請求viewer.cComboData())
        Xunit.Assert.Equal(100, months.Length)
        Xunit.Assert.DoesNotContain(Nothing, months)
    End Sub

    ''' <summary>The upload history reads the stored sales CSV back with the reader the TMS screen uses: a service name holding a comma keeps the columns of its row.</summary>
    <Xunit.Fact>
    Public Sub StoredSalesCsvWithACommaInANameReadsBack()
        Dim sale As New TelmeVik.cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ With {.FK_利用者 = "K001", .名称 = "食費,おやつ代", .回数 = 3, .費用総額 = 1500}
        Dim csv = TelmeVik.cデータ_TMS_アップロード用_売上情報データ.f_MakeFrom売上情報データ_リストToCSV行データ_リスト(New List(Of TelmeVik.cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ) From {sale})
        Dim back = TelmeVik.cデータ_TMS_アップロード用_売上情報データ.f_MakeFromCSV行データListToTMS_売上情報データ_リスト(csv.ToArray()).Single()
        Xunit.Assert.Equal("食費,おやつ代", back.名称)
        Xunit.Assert.Equal(3, back.回数)
        Xunit.Assert.Equal(1500, back.費用総額)
    End Sub
End Class
