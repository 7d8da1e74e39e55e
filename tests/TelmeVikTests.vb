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
