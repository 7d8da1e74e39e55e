' 003: FCWebAccess.exe run as 005 and 008 run it, from a folder of its own with FirstCare.ini and FCtool.ini
' beside it, against the SQL stand-in and the web stand-in (stubs/FcWeb, on port 443 as the program asks).
Imports System.IO
Imports System.IO.Compression
Imports Xunit

''' <summary>008's tables with one office (1234567890 / C0001) and its settings row, the web stand-in, and a copy of the program's folder.</summary>
Public Class FCWebAccessFixture
    Inherits BackupFixture
    Implements IDisposable
    Public ReadOnly ExeDir As String = Path.Combine(DataDir, "exe")
    Public ReadOnly WebDir As String = Path.Combine(DataDir, "web")
    Public ReadOnly Key As String = Guid.NewGuid().ToString()
    Private ReadOnly _web As Process

    Public Sub New()
        Directory.CreateDirectory(ExeDir)
        Dim bin = Path.GetDirectoryName(GetType(FCWebAccessFixture).Assembly.Location)
        For Each f In Directory.GetFiles(bin)
            File.Copy(f, Path.Combine(ExeDir, Path.GetFileName(f)))
        Next
        File.WriteAllText(Path.Combine(ExeDir, "FirstCare.ini"), String.Format("[MSEE]{0}ds=127.0.0.1,{1}{0}instance={0}db={2}{0}", vbCrLf, Port, Db))
        Point("102070.000.000.010")
        Using c = Open(Db)
            SqlServerFixture.Run(c, "Delete From [K_管理情報]; Insert Into [K_管理情報] ([更新キー], [事業所番号], [クラウドID]) Values ('" & Key & "', '1234567890', 'C0001'); Insert Into [M_初期値情報] ([更新キー]) Values (NewID())")
        End Using
        _web = StandIns.Track(Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" ""{1}"" 443 111 admin secret", Path.Combine(bin, "FcWeb.exe"), WebDir)) With {.UseShellExecute = False}))
        StandIns.WaitFor(443)
    End Sub

    ''' <summary>FCtool.ini's web server, in the form ReadUploadURL reads (each character followed by 0).</summary>
    Public Sub Point(es0 As String)
        File.WriteAllText(Path.Combine(ExeDir, "FCtool.ini"), "[FCWebAccess]" & vbCrLf & "ES0=" & es0 & vbCrLf)
    End Sub

    ''' <summary>The one line the program prints.</summary>
    Public Function Run(ParamArray args As String()) As String
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(ExeDir, "FCWebAccess.exe") & """ " & String.Join(" ", args)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = ExeDir}
        Using p = Process.Start(psi)
            Dim out = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return out.Trim()
        End Using
    End Function

    ''' <summary>The office's folder at the web stand-in.</summary>
    Public Function Account(Optional sub_ As String = "") As String
        Return Path.Combine(WebDir, "1234567890_C0001", sub_)
    End Function

    ''' <summary>A new account at the web stand-in (flags 111, nothing uploaded yet), made by fcc's first request.</summary>
    Public Sub Fresh()
        If Directory.Exists(Account()) Then Directory.Delete(Account(), True)
        Assert.Equal("00000000", Run("fcc"))
    End Sub

    Public Sub Sql(text As String)
        Using c = Open(Db)
            SqlServerFixture.Run(c, text)
        End Using
    End Sub

    Public Sub StopWeb() Implements IDisposable.Dispose
        If Not _web.HasExited Then _web.Kill()
        Dispose()
    End Sub
End Class

<Collection("viewer ini")>
Public Class FCWebAccessTests
    Implements IClassFixture(Of FCWebAccessFixture)
    Private ReadOnly _fx As FCWebAccessFixture

    Public Sub New(fx As FCWebAccessFixture)
        _fx = fx
    End Sub

    ''' <summary>pnn exports changed users and staff as one quoted CSV line a file (.cif, .sif), zips and uploads them.</summary>
    <Fact>
    Public Sub SyncUploadsChangedRowsAsQuotedCsvFiles()
        _fx.Fresh()
        _fx.Sql("Insert Into [M_利用者_個人] ([更新キー], [レコード更新情報], [PK_利用者], [姓_ﾌﾘｶﾞﾅ], [名_ﾌﾘｶﾞﾅ], [姓], [名]) Values (NewID(), '2026/12/01 09:00:00', 'U0001', 'ﾔﾏﾀﾞ', 'ﾊﾅｺ', '山田', '花子')")
        _fx.Sql("Insert Into [M_登録情報_職員] ([更新キー], [レコード更新情報], [職員コード], [職員名称_姓], [職員名称_名]) Values (NewID(), '2026/12/01 09:00:00', 'S01', '佐藤', '一郎')")
        Assert.Equal("00010000", _fx.Run("pnn"))
        Using z = ZipFile.OpenRead(Directory.GetFiles(_fx.Account("uploads"), "1234567890_C0001_*.zip").Single())
            Dim text = Function(n As String) New StreamReader(z.GetEntry(n).Open()).ReadToEnd()
            Assert.StartsWith(""""",""U0001"",""ﾔﾏﾀﾞ"",""ﾊﾅｺ"",""山田"",""花子"",", text("000001.cif"))
            Assert.Contains("""S01"",""佐藤"",""一郎"",", text("000001.sif"))
        End Using
    End Sub

    ''' <summary>pnn on an office with nothing to send uploads nothing, and the account refresh its full export asks for then succeeds.</summary>
    <Fact>
    Public Sub SyncWithNothingToSendSucceeds()
        _fx.Fresh()
        _fx.Sql("Delete From [M_利用者_個人]; Delete From [M_登録情報_職員]; Delete From [T_サービス計画_介護支援経過]")
        Assert.Equal("00000000", _fx.Run("pnn"))
    End Sub

    ''' <summary>Rows the server holds for the office (.kif, named by their key) reach the database, and the server is told to drop them.</summary>
    <Fact>
    Public Sub SyncWritesServerRowsIntoTheDatabase()
        _fx.Fresh()
        Directory.CreateDirectory(_fx.Account("inbox"))
        File.WriteAllText(_fx.Account("inbox/kkkkkkkk-0000-0000-0000-000000000001.kif"), """kkkkkkkk-0000-0000-0000-000000000001"",""2026-12-14 10:00:00"",""2026-12-14 10:00:00"",""web"","""",""U0001"",""1"",""1"",""43"",""43"","""","""",""電話"","""",""S01"",""自宅"",""山田 花子"",""2026-12-14 00:00:00"","""","""",""web record"",""2026-12-14 10:00:00"",""""")
        Assert.StartsWith("001", _fx.Run("pnn"))
        Using c = _fx.Open(SqlServerFixture.Db)
            Assert.Equal("web record", SqlServerFixture.Rows(c, "Select [支援経過内容] From [T_サービス計画_介護支援経過] Where [FK_利用者] = 'U0001'").Rows(0)(0))
        End Using
        Assert.Empty(Directory.GetFiles(_fx.Account("inbox")))
    End Sub

    ''' <summary>A server row for one user recounts that user's care-plan records only, not another user's blank-service rows.</summary>
    <Fact>
    Public Sub SyncCountsOnlyThatUsersProgressRecords()
        _fx.Fresh()
        _fx.Sql("Delete From [T_サービス計画_介護支援経過]; Delete From [M_利用者_個人] Where [PK_利用者] = 'U0001'; Insert Into [M_利用者_個人] ([更新キー], [PK_利用者]) Values (NewID(), 'U0001'); Insert Into [T_サービス計画_介護支援経過] ([更新キー], [FK_利用者], [サービス名称], [年月日]) Values (NewID(), 'U0002', '', '2026-12-20')")
        Directory.CreateDirectory(_fx.Account("inbox"))
        File.WriteAllText(_fx.Account("inbox/kkkkkkkk-0000-0000-0000-000000000002.kif"), """kkkkkkkk-0000-0000-0000-000000000002"",""2026-12-14 10:00:00"",""2026-12-14 10:00:00"",""web"","""",""U0001"",""1"",""1"",""43"",""43"","""","""",""電話"","""",""S01"",""自宅"",""山田 花子"",""2026-12-14 00:00:00"","""","""",""web record"",""2026-12-14 10:00:00"",""""")
        Assert.StartsWith("001", _fx.Run("pnn"))
        Dim n As String
        Using c = _fx.Open(SqlServerFixture.Db)
            n = SqlServerFixture.Rows(c, "Select [サービス計画書_支援経過_回数] From [M_利用者_個人] Where [PK_利用者] = 'U0001'").Rows(0)(0).ToString()
        End Using
        _fx.Sql("Delete From [M_利用者_個人] Where [PK_利用者] = 'U0001'")
        Assert.Equal("1", n)
    End Sub

    ''' <summary>A server history row (.hif) for an item name with no choice yet is written as its first choice, numbered 1.</summary>
    <Fact>
    Public Sub SyncNumbersTheFirstChoiceOfAnItemOne()
        _fx.Fresh()
        _fx.Sql("Delete From [M_記録設定_選択項目] Where [項目名] = '経過記録_場所'")
        Directory.CreateDirectory(_fx.Account("inbox"))
        File.WriteAllText(_fx.Account("inbox/hhhhhhhh-0000-0000-0000-000000000001.hif"), """"",""2026-12-14 10:00:00"",""hhhhhhhh-0000-0000-0000-000000000001"",""経過記録_場所"","""",""公民館"",""web"",""2026-12-14 10:00:00""")
        Assert.StartsWith("001", _fx.Run("pnn"))
        Using c = _fx.Open(SqlServerFixture.Db)
            Assert.Equal("1", SqlServerFixture.Rows(c, "Select [登録Seq番号] From [M_記録設定_選択項目] Where [項目名] = '経過記録_場所'").Rows(0)(0).ToString())
        End Using
    End Sub

    ''' <summary>fcc copies the server's service flags into the database; gsv prints them with the office key.</summary>
    <Fact>
    Public Sub ServiceFlagsComeFromTheServer()
        _fx.Fresh()
        File.WriteAllText(_fx.Account("account.txt"), File.ReadAllText(_fx.Account("account.txt")).Replace("flags=111", "flags=101"))
        Assert.Equal("00000000", _fx.Run("fcc"))
        Assert.Equal("101," & _fx.Key, _fx.Run("gsv"))
    End Sub

    <Fact>
    Public Sub TableDefinitionsAreWrittenFromTheDatabase()
        Dim file = Path.Combine(_fx.ExeDir, "ddl.txt")
        _fx.Run("ddl", file)
        Dim ddl = IO.File.ReadAllText(file, System.Text.Encoding.GetEncoding("shift_jis"))
        Assert.Contains("CREATE TABLE [dbo].[K_管理情報] (", ddl)
        Assert.Contains("[更新キー] [uniqueidentifier] Default(NewID()) NOT NULL ,", ddl)
    End Sub

    <Fact>
    Public Sub MailAddressIsStoredAndReadBack()
        _fx.Fresh()
        Assert.Equal("00000000", _fx.Run("pem", "1", "office@example.com"))
        Assert.Equal("1,office@example.com", _fx.Run("gma"))
    End Sub

    <Fact>
    Public Sub BackupFileIsUploadedWhole()
        _fx.Fresh()
        Dim f = Path.Combine(_fx.DataDir, "bk.TB_")
        File.WriteAllBytes(f, Enumerable.Range(0, 20000).Select(Function(i) CByte(i Mod 251)).ToArray())
        Assert.Equal("00000000", _fx.Run("ubk", f))
        Assert.Equal(File.ReadAllBytes(f), File.ReadAllBytes(_fx.Account("backup/bk.TB_")))
        Assert.Equal("84000000", _fx.Run("ubk", f & ".none"))
    End Sub

    ''' <summary>mbk * 0 backs the database up through 007 into work\ without a window; the same name again is refused.</summary>
    <Fact>
    Public Sub BackupIsMadeAndNeverOverwritten()
        Dim line = _fx.Run("mbk", "*", "0")
        Assert.StartsWith("00000000 " & _fx.ExeDir & "\work\", line)
        Dim archive = line.Substring(9)
        Using z = ZipFile.OpenRead(archive.Replace("\"c, "/"c))
            Assert.Contains(z.Entries, Function(e) e.Name = "K_管理情報.TBL")
        End Using
        Assert.Equal("81000000", _fx.Run("mbk", """" & archive & """", "0"))
    End Sub

    ''' <summary>mbk from a program folder whose path holds spaces still packs the backup.</summary>
    <Fact>
    Public Sub BackupIsMadeInAFolderWithSpaces()
        Dim dir = Path.Combine(_fx.DataDir, "my  exe")
        Directory.CreateDirectory(dir)
        For Each f In Directory.GetFiles(_fx.ExeDir)
            File.Copy(f, Path.Combine(dir, Path.GetFileName(f)), True)
        Next
        Using p = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(dir, "FCWebAccess.exe") & """ mbk * 0") With {.UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = dir})
            Assert.StartsWith("00000000 ", p.StandardOutput.ReadToEnd())
        End Using
    End Sub

    ''' <summary>mbk with a .SB_ path backs the database up through the server's BACKUP into that file.</summary>
    <Fact>
    Public Sub ServerBackupGoesToTheNamedFile()
        Dim file = _fx.ExeDir & "\work\server.SB_"
        Assert.Equal("00000000 " & file, _fx.Run("mbk", """" & file & """", "0"))
        Assert.True(IO.File.Exists(file.Replace("\"c, "/"c)))
    End Sub

    ''' <summary>mbk with a path in this system's own form, as a file dialog gives it, writes the backup there.</summary>
    <Fact>
    Public Sub BackupGoesToAPathInTheSystemsForm()
        Dim file = Path.Combine(_fx.ExeDir, "work", "plain.TB_")
        Assert.Equal("00000000 " & file, _fx.Run("mbk", """" & file & """", "0"))
        Assert.True(IO.File.Exists(file))
    End Sub

    ''' <summary>A wrong administrator ID or password gets the codes 005 names to the user as such (####9901, ####9902).</summary>
    <Fact>
    Public Sub ResetNeedsTheAdministrator()
        _fx.Fresh()
        Assert.Equal("96009901", _fx.Run("del", "nobody", "secret"))
        Assert.Equal("96009902", _fx.Run("del", "admin", "wrong"))
        Assert.Equal("00000000", _fx.Run("del", "admin", "secret"))
        Assert.False(Directory.Exists(_fx.Account()))
    End Sub

    ''' <summary>A newer resident program stored in the database (hex in 2 KB rows) is unpacked by yz2 beside the program.</summary>
    <Fact>
    Public Sub NewerResidentProgramIsUnpacked()
        Dim zip = Path.Combine(_fx.DataDir, "pkg.zip")
        Using z = ZipFile.Open(zip, ZipArchiveMode.Create), w As New StreamWriter(z.CreateEntry("FCtool.txt").Open())
            w.Write("v5")
        End Using
        _fx.Sql("Insert Into [K_アップロード_常駐ソフト] ([更新キー], [Seq番号], [データ情報]) Values (NewID(), 1, '" & BitConverter.ToString(File.ReadAllBytes(zip)).Replace("-", "") & "'); Update [K_管理情報] Set [常駐ソフト_最新バージョン番号] = '1.0.0.5'")
        Assert.Equal("00000000", _fx.Run("gum", "1.0.0.5"))
        Assert.Equal("00100000 1.0.0.5", _fx.Run("gum", "1.0.0.1"))
        Assert.Equal("v5", File.ReadAllText(Path.Combine(_fx.ExeDir, "Web_Download", "FCtool.txt")))
    End Sub

    ''' <summary>After a reset the facility info 005 sends first on its restart registers the office anew, with no mismatch.</summary>
    <Fact>
    Public Sub FacilityInfoRegistersTheOfficeAgainAfterAReset()
        _fx.Fresh()
        Assert.Equal("00000000", _fx.Run("del", "admin", "secret"))
        Assert.Equal("00000000 " & _fx.Key, _fx.Run("ufi"))
    End Sub

    <Fact>
    Public Sub FacilityInfoCarriesTheOfficeKey()
        _fx.Fresh()
        Assert.Equal("00000000 " & _fx.Key, _fx.Run("ufi"))
        Assert.Contains("uk=" & _fx.Key, File.ReadAllText(_fx.Account("account.txt")))
    End Sub

    ''' <summary>pkn without its mode, and any command while the server cannot be reached, print the code's error lines.</summary>
    <Fact>
    Public Sub ErrorLines()
        Assert.Equal("92000000", _fx.Run("pkn"))
        _fx.Point("102070.000.000.020")
        Try
            Assert.Equal("94000099", _fx.Run("pnn"))
            Assert.Equal("15000099", _fx.Run("gma"))
            Assert.Equal("96000099", _fx.Run("del", "admin", "secret"))
        Finally
            _fx.Point("102070.000.000.010")
        End Try
    End Sub
End Class
