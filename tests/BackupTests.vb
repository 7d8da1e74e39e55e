' 007's backup and restore against the SQL stand-in: the database through the SMO stand-in and the server's BACKUP / RESTORE, the archive through the yz2 stand-in.
Imports FcBackupKit
Imports TelmeVik

''' <summary>008's tables in the SQL stand-in, 008's connections (through an ini) on that server.</summary>
Public Class BackupFixture
    Inherits SqlServerFixture

    Public Sub New()
        Dim ini = IO.Path.Combine(DataDir, "FirstCare.ini")
        IO.File.WriteAllText(ini, String.Format("[MSEE]{0}ds=127.0.0.1,{1}{0}instance={0}db={2}{0}", vbCrLf, Port, Db))
        fc.IniFc = New _請求viewer.cIniFile(ini)
        _請求viewer.PropRes.SQL_DbName = "" ' the server another fixture left cached is read from the ini again
        Xunit.Assert.True(mSchema.CreateFirstCareTables())
        fc._AdoObj_ReNew()
    End Sub
End Class

<Xunit.Collection("viewer ini")>
Public Class BackupTests
    Implements Xunit.IClassFixture(Of BackupFixture), IDisposable

    Private ReadOnly _fx As BackupFixture
    ' The backup runs yz2.exe from the program's folder and packs its Backup folder there (here the test runner's folder).
    Private ReadOnly _exeDir As String = fc.aシステム関係.実行時のEXEパス()
    Private ReadOnly _yz2 As String = IO.Path.Combine(_exeDir, "yz2.exe")
    Private ReadOnly _ownYz2 As Boolean = Not IO.File.Exists(_yz2)

    Public Sub New(fx As BackupFixture)
        _fx = fx
        If _ownYz2 Then IO.File.Copy(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(BackupTests).Assembly.Location), "yz2.exe"), _yz2)
        ' As 003's "mbk … 0": messages go to the log event, not to a message box.
        _請求viewer.xData.aシステム関係_DATA._アウトプット_出力形式 = _請求viewer.xData.aシステム関係_DATA._アウトプット_出力形式_enum.Web
        ' The server as 008's login leaves it in PropRes (an empty instance name).
        _請求viewer.PropRes.SQL_ServerName = "127.0.0.1," & _fx.Port
        _請求viewer.PropRes.SQL_Instance = ""
        _請求viewer.PropRes.SQL_DbName = SqlServerFixture.Db
        Using c = _fx.Open(SqlServerFixture.Db)
            If SqlServerFixture.Rows(c, "Select name From sysobjects Where name = 'T_bk'").Rows.Count = 0 Then SqlServerFixture.Run(c, "Create Table [T_bk] ([x] [varchar] (10) NULL)")
            SqlServerFixture.Run(c, "Delete From [T_bk]; Insert Into [T_bk] ([x]) Values ('before')")
        End Using
    End Sub

    Private Function Rows() As String
        Using c = _fx.Open(SqlServerFixture.Db)
            Return String.Join(",", SqlServerFixture.Rows(c, "Select [x] From [T_bk]").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        End Using
    End Function

    Private Sub Change()
        Using c = _fx.Open(SqlServerFixture.Db)
            SqlServerFixture.Run(c, "Update [T_bk] Set [x] = 'after'")
        End Using
    End Sub

    ''' <summary>A backup to "x.SB_" (008's default) archives the database; unpacked and restored as 008 restores it, the data is back.</summary>
    <Xunit.Fact>
    Public Sub BackupArchivesTheDatabaseAndRestoreBringsItBack()
        Dim target = _fx.DataDir & "\out\bk.SB_"
        Xunit.Assert.True(mBackup.DoExtBackup(target, Nothing, Nothing))
        Xunit.Assert.True(IO.File.Exists(IO.Path.Combine(_fx.DataDir, "out", "bk.SB_")))
        Change()
        IO.File.Copy(IO.Path.Combine(_fx.DataDir, "out", "bk.SB_"), IO.Path.Combine(_exeDir, "Backup.yz2a6"), True)
        Xunit.Assert.True(fc.aシステム関係.プログラムの起動(String.Format("{0}\yz2.exe -d {0}\Backup", _exeDir)))
        Xunit.Assert.True(mNewBackup.NewRestore(_請求viewer.PropRes.SQL_ServerName, _請求viewer.PropRes.SQL_Instance, _請求viewer.PropRes.SQL_DbName, _exeDir & "\Backup\bk.SB4", "", "BACKUP_PASSWORD", Nothing, Nothing))
        Xunit.Assert.Equal("before", Rows())
    End Sub

    ''' <summary>008's own backup to a path in this system's form (as its file dialog gives it), then its restore of that file as its restart with R runs it: the data is back.</summary>
    <Xunit.Fact>
    Public Sub TelmeVikBackupToASystemPathIsRestored()
        Dim target = IO.Path.Combine(_fx.DataDir, "own", "bk.SB_")
        Dim m = GetType(fc).Assembly.GetType("TelmeVik.mBackup")
        Xunit.Assert.True(TelmeVikClientScreenTests.Answered(Function() CBool(m.GetMethod("DoExtBackup").Invoke(Nothing, New Object() {target, Nothing, Nothing, False}))))
        Change()
        m.GetField("復旧用_ServerName").SetValue(Nothing, _請求viewer.PropRes.SQL_ServerName)
        m.GetField("復旧用_InstanceName").SetValue(Nothing, _請求viewer.PropRes.SQL_Instance)
        m.GetField("復旧用_DatabaseName").SetValue(Nothing, _請求viewer.PropRes.SQL_DbName)
        m.GetField("復旧用_MSEEインストールフォルダ").SetValue(Nothing, "")
        m.GetField("復旧用_BackupPassword").SetValue(Nothing, "BACKUP_PASSWORD")
        Xunit.Assert.True(CBool(m.GetMethod("DoExtRestore").Invoke(Nothing, New Object() {target, Nothing, Nothing, False})))
        Xunit.Assert.Equal("before", Rows())
    End Sub

    ''' <summary>A backup set opened with another password is refused and the database stays as it is.</summary>
    <Xunit.Fact>
    Public Sub RestoreWithAnotherPasswordFails()
        Dim file = _fx.DataDir & "\pw.SB4"
        Xunit.Assert.True(mNewBackup.NewBackup(_請求viewer.PropRes.SQL_ServerName, _請求viewer.PropRes.SQL_Instance, _請求viewer.PropRes.SQL_DbName, file, "BACKUP_PASSWORD", Nothing, Nothing))
        Change()
        Xunit.Assert.False(mNewBackup.NewRestore(_請求viewer.PropRes.SQL_ServerName, _請求viewer.PropRes.SQL_Instance, _請求viewer.PropRes.SQL_DbName, file, "", "other", Nothing, Nothing))
        Xunit.Assert.Equal("after", Rows())
    End Sub

    ''' <summary>The older ".TB_" form: every table as a .TBL file, with the table definitions beside them.</summary>
    <Xunit.Fact>
    Public Sub DoBackupWritesEachTableAndTheDefinitions()
        Dim folder = IO.Path.Combine(_fx.DataDir, "tbl")
        Xunit.Assert.True(mBackup.DoBackup(folder, Nothing, Nothing))
        Xunit.Assert.Contains("before", IO.File.ReadAllText(IO.Path.Combine(folder, "T_bk.TBL"), Text.Encoding.Default))
        Xunit.Assert.True(IO.File.Exists(IO.Path.Combine(folder, "K_管理情報.TBL")))
        Xunit.Assert.Contains("[K_管理情報]", IO.File.ReadAllText(IO.Path.Combine(folder, xConst.SQL_DEFINE_TEXT), Text.Encoding.Default))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _請求viewer.xData.aシステム関係_DATA._アウトプット_出力形式 = _請求viewer.xData.aシステム関係_DATA._アウトプット_出力形式_enum.画面
        _請求viewer.PropRes.SQL_DbName = ""     ' the next connection reads its server from the ini again
        If IO.Directory.Exists(IO.Path.Combine(_exeDir, "Backup")) Then IO.Directory.Delete(IO.Path.Combine(_exeDir, "Backup"), True)
        IO.File.Delete(IO.Path.Combine(_exeDir, "Backup.yz2a6"))
        If _ownYz2 Then IO.File.Delete(_yz2)
    End Sub
End Class
