' 008's start path: the client cache the list window and the billing screens read.
' The viewer's ini reader (fc.IniFc) is one global that the viewer's tests set as well.
<Xunit.CollectionDefinition("viewer ini", DisableParallelization:=True)>
Public Class ViewerIniCollection
End Class

<Xunit.Collection("viewer ini")>
Public Class TelmeVikTests
    Implements Xunit.IClassFixture(Of SqlServerFixture)

    Private ReadOnly _fx As SqlServerFixture

    Public Sub New(fx As SqlServerFixture)
        _fx = fx
    End Sub

    ' Certificates of clients A and B in M_利用者情報_公費 / T_利用者情報_負担額 as the program writes them,
    ' read back through the viewer's ado object.
    Private Function Load(table As String, taken As Integer, rows As String(), loader As Func(Of Object, _請求viewer.cCashRiyosya(), Integer)) As _請求viewer.cCashRiyosya()
        Dim ini = IO.Path.Combine(_fx.DataDir, "FirstCare.ini")
        IO.File.WriteAllText(ini, "[MSEE]" & vbCrLf)
        Dim saved = _請求viewer.fc.IniFc
        _請求viewer.fc.IniFc = New _請求viewer.cIniFile(ini)
        Dim list = {Nothing, New _請求viewer.cCashRiyosya With {.PK_Key = "A"}, New _請求viewer.cCashRiyosya With {.PK_Key = "B"}}
        Using a As New _請求viewer.cAdo_FcV2
            a.OpenAdo("127.0.0.1," & _fx.Port, SqlServerFixture.Db)
            SqlServerFixture.Run(a.con, "CREATE TABLE [dbo].[" & table & "] ( [FK_利用者] [varchar] (255) COLLATE Japanese_CI_AS NULL , [制度] [varchar] (255) COLLATE Japanese_CI_AS NULL , [公費負担者番号] [varchar] (255) COLLATE Japanese_CI_AS NULL , [公費受給者番号] [varchar] (255) COLLATE Japanese_CI_AS NULL , [有効期間_開始] [datetime] NULL , [有効期間_終了] [datetime] NULL , [レコード削除情報] [datetime] NULL ) ON [PRIMARY]")
            For Each r In rows
                SqlServerFixture.Run(a.con, "Insert Into [" & table & "] ([FK_利用者],[制度],[公費負担者番号],[公費受給者番号],[有効期間_開始],[有効期間_終了],[レコード削除情報]) Values (" & r & ")")
            Next
            list(2).システム当月_FutanSeido = "old"
            Xunit.Assert.Equal(taken, loader(a, list))
        End Using
        _請求viewer.fc.IniFc = saved
        Return list
    End Function

    <Xunit.Fact>
    Public Sub SubsidyOfTheShownMonthIsTheLatestValidOne()
        ' Both rows of May overlap it and the later start wins; a row starting in June, one that
        ' ended in April and a deleted row are not taken.
        Dim list = Load("M_利用者情報_公費", 2, {
            "'A','12','12345678','1111111','2024/01/01','2024/05/10',NULL",
            "'A','21','87654321','2222222','2024/05/11','2025/03/31',NULL",
            "'A','54','99999999','3333333','2024/06/01','2025/03/31',NULL",
            "'B','12','12345678','4444444','2024/01/01','2024/04/30',NULL",
            "'B','10','11111111','5555555','2024/05/01','2024/05/31','2024/05/02'"},
            Function(a, l) _請求viewer.cCashRiyosya.LoadData_Kohi(a, {0}, l, #5/15/2024#))
        Xunit.Assert.Equal("21", list(1).プラン対象年月_KohiSeido)
        Xunit.Assert.Equal("2222222", list(1).プラン対象年月_KohiJukyusyaNo)
        Xunit.Assert.Equal(#5/11/2024#, list(1).プラン対象年月_KohiKaisiBi)
        Xunit.Assert.Equal("", list(2).プラン対象年月_KohiSeido)
        Xunit.Assert.Null(list(1).システム当月_KohiSeido)
    End Sub

    <Xunit.Fact>
    Public Sub CostReductionOfTheCurrentMonthOnlyForListedClients()
        Dim m = New Date(Today.Year, Today.Month, 1)
        Dim d = Function(x As Date) "'" & x.ToString("yyyy/MM/dd") & "'"
        ' Index list {0, 1}: only client A is loaded; B keeps what it had.
        Dim list = Load("T_利用者情報_負担額", 1, {
            "'A','4',NULL,NULL," & d(m.AddMonths(-1)) & "," & d(m.AddDays(3)) & ",NULL",
            "'B','4',NULL,NULL," & d(m) & "," & d(m.AddMonths(1)) & ",NULL",
            "'A','2',NULL,NULL," & d(m.AddMonths(-3)) & "," & d(m.AddMonths(-1)) & ",NULL",
            "'A','3',NULL,NULL," & d(m.AddMonths(1)) & "," & d(m.AddMonths(2)) & ",NULL"},
            Function(a, l) _請求viewer.cCashRiyosya.LoadData_Futan(a, {0, 1}, l, Date.MinValue))
        Xunit.Assert.Equal("4", list(1).システム当月_FutanSeido)
        Xunit.Assert.Equal(m.AddDays(3), list(1).システム当月_FutanSyuryoBi)
        Xunit.Assert.Equal("old", list(2).システム当月_FutanSeido)
    End Sub

    <Xunit.Fact>
    Public Sub SpecialAreaAddOnFollowsTheKindsSetting()
        ' "2.あり" takes the add-on, "1.なし" not; code 1 is 訪問介護 (11); a kind without the setting never.
        Dim j As New _請求viewer.cCashJigyosyo With {.詳細_訪問介護_特別地域 = "2.あり", .詳細_訪問看護_特別地域 = "1.なし", .詳細_定期巡回随時訪問介護看護_特別地域 = "2.あり"}
        Xunit.Assert.True(j.GetKobetuTokutiKasan(1))
        Xunit.Assert.True(j.GetKobetuTokutiKasan(76))
        Xunit.Assert.False(j.GetKobetuTokutiKasan(13))
        Xunit.Assert.False(j.GetKobetuTokutiKasan(15))
    End Sub

End Class

''' <summary>008's SQL that hands its values to cAdo.パラメータ.</summary>
<Xunit.Collection("008 database")>
Public Class TelmeVikParameterTests
    ''' <summary>A new preventive plan (第１表) takes the next number among the selected client's own, undeleted plans; a quote in the key (client keys start KY) is a plain character.</summary>
    <Xunit.Fact>
    Public Sub NewPreventivePlanNumberFollowsTheClientsOwnPlans()
        Dim ado = TelmeVik.fc.AdoObj_Upd
        ado.ExecCmd("Insert Into [T_サービス計画_予防_基本情報1] ([FK_利用者], [計画書番号]) Values ('KY小田''s_1', 2); " &
                    "Insert Into [T_サービス計画_予防_基本情報1] ([FK_利用者], [計画書番号]) Values ('KY小田''s_1', 4); " &
                    "Insert Into [T_サービス計画_予防_基本情報1] ([FK_利用者], [計画書番号], [レコード削除情報]) Values ('KY小田''s_1', 9, '2024/05/01'); " &
                    "Insert Into [T_サービス計画_予防_基本情報1] ([FK_利用者], [計画書番号]) Values ('KY小田_2', 7)")
        GetType(TelmeVik.fc).Assembly.GetType("TelmeVik.mFirstCare_共通情報").GetProperty("Selected利用者Key").SetValue(Nothing, "KY小田's_1")
        Dim d As New TelmeVik.cデータ_予防計画書_基本情報1
        Xunit.Assert.True(d.SaveData_Lock直後(ado, True))
        Xunit.Assert.Equal(5, d.計画書番号)
    End Sub
End Class

''' <summary>008's table-definition text as the program creates it on the SQL stand-in (TelmeVikDbFixture).</summary>
<Xunit.Collection("008 database")>
Public Class TelmeVikSchemaTests
    ''' <summary>The start-up upgrade (mMaintenance.updateSqlSchema) reads every table's columns back through cAdo.GetColInf and adds or alters a column whose type or length differs from the text: on a new database it finds none.</summary>
    <Xunit.Fact>
    Public Sub NewDatabaseGivesTheUpgradeNothingToAdd()
        Dim ado = TelmeVik.fc.AdoObj_Upd
        Dim tables = ado.GetTableList()
        Xunit.Assert.True(TelmeVik.mSchema.MakeSchemaList())
        Dim diff As New List(Of String), n = 0
        For Each t In TelmeVik.mSchema.SchemaAllTables
            If t.TableName Is Nothing OrElse t.isOnlyExistOldVersion Then Continue For
            If Not tables.Contains(t.TableName, StringComparer.OrdinalIgnoreCase) Then diff.Add(t.TableName) : Continue For
            For Each c In t.cols
                If c.colName Is Nothing Then Continue For
                Dim type = "", len = 0
                ado.GetColInf(t.TableName, 0, c.colName, type, len)
                If type <> c.colType OrElse len <> c.colLen Then diff.Add(String.Format("{0}.{1} {2}({3}) read back as {4}({5})", t.TableName, c.colName, c.colType, c.colLen, type, len))
                n += 1
            Next
        Next
        Xunit.Assert.Empty(diff)
        Xunit.Assert.True(n > 10000, n & " columns")
    End Sub
End Class

''' <summary>The licence flags (m認証) on a database with no licence number, as a trial runs.</summary>
<Xunit.Collection("008 database")>
Public Class TelmeVikLicenceTests
    ''' <summary>The 実績管理 list asks Is医療訪問看護 for each row it walks on the shared connection: asking must leave the walk its rows (the number, read again while empty, took the connection over).</summary>
    <Xunit.Fact>
    Public Sub FlagsAskedInsideAWalkOfTheSharedConnectionLeaveItsRows()
        _請求viewer.PropRes.IsSQL_Server_ログイン成功 = True
        ' The program first asks them when its main frame lays out the sheet row (Is記録パッケージ版).
        Xunit.Assert.False(TelmeVik.m認証.Is記録パッケージ版)
        Dim ado = TelmeVik.fc.AdoObj_Seq, n = 0
        ado.GetRs("Select 1 As [a] Union All Select 2 Union All Select 3")
        While Not ado.EOF
            Xunit.Assert.False(TelmeVik.m認証.Is医療訪問看護)
            n += 1 : ado.MoveNext()
        End While
        Xunit.Assert.Equal(3, n)
    End Sub
End Class
