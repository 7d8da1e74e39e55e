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
            For Each t In {"K_管理情報", "M_利用者_個人", "M_登録情報_職員"}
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

    Public Sub DisposeTms() Implements IDisposable.Dispose
        StandIns.Stop(_proc, TmsDir)
        Dispose()
    End Sub
End Class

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
            "Insert Into [M_登録情報_職員] ([職員コード],[Sei],[Mei],[有効フラグ],[レコード作成情報]) Values ('S01','田中','ケア子','1','2024/04/01 09:00:00')")
        Xunit.Assert.Equal(FcTmgProvider.TmgUploaderResult.成功, _uploader.Upload利用者職員情報(True))
        Dim residents = Stored("residents_*_all.csv").Last().Split({vbCrLf}, StringSplitOptions.None)
        Xunit.Assert.Equal(3, residents.Length)
        Xunit.Assert.StartsWith("PK_利用者,対象年月,姓,名,", residents(0))
        Xunit.Assert.StartsWith("A1,,山田,花子,", residents(1))
        Xunit.Assert.Contains(",0000067890,", residents(2))
        Xunit.Assert.StartsWith("S01,田中,ケア子,", Stored("staff_*_all.csv").Last().Split({vbCrLf}, StringSplitOptions.None)(1))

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
End Class
