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
End Class
