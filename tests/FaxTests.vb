' 004: fax sending through FaximoProvider against the fax-service stand-in (stubs/FaxService) on a free loopback port.
Public Class FaxServiceFixture
    Implements IDisposable
    Public ReadOnly DataDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "t004_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _proc As Process

    Public Sub New()
        Dim port As Integer
        _proc = StandIns.Start("FaxService.exe", port, DataDir)
        ' point 004's service URL setting at the stand-in
        Dim settings = GetType(FcFaxProvider.FaximoProvider).Assembly.GetType("FcFaxProvider.My.MySettings")
        ' My.MySettings is Friend to its assembly, so it is found by name and its shared Default
        ' instance is read with GetValue(Nothing).
        Dim s = CType(settings.GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
        s("FcFaxProvider_faximoAPIFS_faximoAPIService") = String.Format("http://127.0.0.1:{0}/faximoAPI", port)
        ' The refusal test below looks for the provider's .txt log under this folder.
        s("FaxServerLogRootDir") = IO.Path.Combine(DataDir, "log")
        ' A shared flag, so it stays on for every test using this fixture until Dispose turns it
        ' back off.
        FcFaxProvider.FaximoProvider.LogEnabled = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        FcFaxProvider.FaximoProvider.LogEnabled = False
        StandIns.Stop(_proc, DataDir)
    End Sub
End Class

''' <summary>
''' Tests in one xUnit collection never run in parallel; TelmeVikFaxTests shares this collection and
''' this fixture and also rewrites settings and the viewer ini.
''' </summary>
<Xunit.Collection("viewer ini")>
Public Class FaxTests
    Implements Xunit.IClassFixture(Of FaxServiceFixture)

    Private ReadOnly _fx As FaxServiceFixture
    Private ReadOnly _provider As New FcFaxProvider.FaximoProvider("user1", "secret")
    Private ReadOnly _tag As String = Guid.NewGuid().ToString("N").Substring(0, 8)

    Public Sub New(fx As FaxServiceFixture)
        _fx = fx
    End Sub

    ' A PDF of blank A4 pages, as 008 hands its report pages to SendFax.
    Private Function MakePdf(pages As Integer) As String
        ' A unique name in the fixture's folder, so files from different tests never collide.
        Dim path = IO.Path.Combine(_fx.DataDir, Guid.NewGuid().ToString("N") & ".pdf")
        ' Object 1 is the catalog and object 2 the page tree, whose kids are objects 3 onward; for
        ' pages = 2 this gives Count 2 and Kids[3 0 R 4 0 R].
        Dim objs As New List(Of String) From {"<</Type/Catalog/Pages 2 0 R>>",
            String.Format("<</Type/Pages/Count {0}/Kids[{1}]>>", pages, String.Join(" ", Enumerable.Range(3, pages).Select(Function(n) n & " 0 R")))}
        ' Every page is the same empty A4 page, 595 by 842 points.
        objs.AddRange(Enumerable.Repeat("<</Type/Page/Parent 2 0 R/MediaBox[0 0 595 842]>>", pages))
        Dim pdf As New Text.StringBuilder("%PDF-1.4" & vbLf)
        Dim offsets As New List(Of Integer)
        For i = 0 To objs.Count - 1
            ' The offset is taken before the object is written, so it points at the "n 0 obj"
            ' line; because the text is pure ASCII, a character count equals a byte offset.
            offsets.Add(pdf.Length)
            pdf.AppendFormat("{0} 0 obj{1}endobj" & vbLf, i + 1, objs(i))
        Next
        Dim xref = pdf.Length
        ' The table has one more entry than there are objects, because entry 0 is the required
        ' free entry with generation 65535.
        pdf.AppendFormat("xref" & vbLf & "0 {0}" & vbLf & "0000000000 65535 f " & vbLf, objs.Count + 1)
        ' Each entry comes out at exactly 20 bytes (10-digit offset, space, 5-digit generation,
        ' space, "n", space, line feed), the fixed width the xref format needs.
        offsets.ForEach(Sub(o) pdf.AppendFormat("{0:0000000000} 00000 n " & vbLf, o))
        ' Size repeats the object count plus one, and startxref gives the offset recorded before
        ' "xref" was written.
        pdf.AppendFormat("trailer<</Size {0}/Root 1 0 R>>" & vbLf & "startxref" & vbLf & "{1}" & vbLf & "%%EOF", objs.Count + 1, xref)
        ' ASCII keeps one byte per character, so the offsets computed above stay true in the file.
        IO.File.WriteAllText(path, pdf.ToString(), Text.Encoding.ASCII)
        Return path
    End Function

    ''' <summary>
    ''' One call sends one fax to a single number, attaching one generated PDF per entry in pages
    ''' and telling AddFile that file's page count; UserKey and RetryCount are fixed for all tests.
    ''' </summary>
    Private Function Send(subject As String, number As String, ParamArray pages As Integer()) As FcFaxProvider.FaxSendResult
        Dim param As New FcFaxProvider.FaxSendParameter With {.FaxNumbers = {number}, .Subject = subject, .UserKey = "00010002", .RetryCount = 3}
        For Each p In pages
            param.AddFile(MakePdf(p), p)
        Next
        Return _provider.SendFax(param)
    End Function

    Private Function ListBy(param As FcFaxProvider.FaxGetSendListParameter) As FcFaxProvider.FaxSendItem()
        Dim r = _provider.GetSendList(param)
        ' A failed listing fails the test with the service's error texts joined by commas.
        Xunit.Assert.True(r.Success, String.Join(",", r.Erros.Values))
        Return r.Items
    End Function

    <Xunit.Fact>
    Public Sub SendFax_over_50_pages_goes_out_in_requests_of_at_most_50()
        ' Three files of 20 pages make 60 pages; whole files fill a request up to 50 (20 + 20 =
        ' 40, and a third would make 60), so the expected split is one request of 40 pages and one
        ' of 20.
        Dim r = Send(_tag & "|同|P", "03-1234-5678", 20, 20, 20)
        Xunit.Assert.True(r.Success)
        Xunit.Assert.Equal(2, r.SendKeys.Length)
        ' Each send key must list exactly one item.
        Dim pages = r.SendKeys.Select(Function(k) ListBy(New FcFaxProvider.FaxGetSendListParameter With {.SendKey = k}).Single()).ToList()
        Xunit.Assert.Equal({40, 20}, pages.Select(Function(i) i.PageCount))
        ' The number was given with hyphens; the service stores only its digits.
        Xunit.Assert.All(pages, Sub(i) Xunit.Assert.Equal("0312345678", i.FaxNumber))
        Xunit.Assert.All(pages, Sub(i) Xunit.Assert.False(i.StatusIsError))
    End Sub

    <Xunit.Fact>
    Public Sub SendFax_refuses_a_file_over_50_pages()
        ' A single 51-page file cannot be split by whole files, so SendFax throws before anything
        ' is sent.
        Xunit.Assert.Throws(Of ArgumentException)(Function() Send(_tag, "0312345678", 51))
    End Sub

    <Xunit.Fact>
    Public Sub SendFax_reports_the_services_refusal_of_a_number_with_letters()
        Dim r = Send(_tag, "03-ABCD", 1)
        Xunit.Assert.False(r.Success)
        ' Errors are keyed by the service's code, with its message as the value.
        Xunit.Assert.Equal("送信先FAX番号に数値項目以外が入力されています。", r.Erros("021003"))
        Xunit.Assert.Empty(r.SendKeys)
        ' Exactly one log file is expected; opening it with FileShare.ReadWrite avoids the read
        ' being refused if the log is still open for writing.
        Dim log = IO.Directory.GetFiles(IO.Path.Combine(_fx.DataDir, "log"), "*.txt", IO.SearchOption.AllDirectories).Single()
        Xunit.Assert.Contains("021003:送信先FAX番号に数値項目以外が入力されています。", New IO.StreamReader(New IO.FileStream(log, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)).ReadToEnd())
    End Sub

    <Xunit.Fact>
    Public Sub GetSendList_filters_by_subject_pattern_number_and_period()
        ' Two subjects begin with "A" and one with "B"; the first and third go to the same number,
        ' and the last part of each subject is 1, 2 or 3.
        Send("A" & _tag & "|同|1", "0311112222", 1)
        Send("A" & _tag & "|同|2", "0333334444", 2)
        Send("B" & _tag & "|同|3", "0311112222", 1)
        ' % is the wildcard here: "%A<tag>|%" matches the two "A" subjects but not the "B" one,
        ' and the subject's last part is read back as the "pk" metadata.
        Dim bySubject = ListBy(New FcFaxProvider.FaxGetSendListParameter With {.SendDateTo = Date.Now, .Subject = "%A" & _tag & "|%"})
        Xunit.Assert.Equal({"1", "2"}, bySubject.Select(Function(i) i.GetMetaInfo(Nothing, Nothing, "pk")("pk")).OrderBy(Function(s) s))
        ' Filtering by number from five minutes ago finds sends 1 and 3, which share 0311112222.
        Dim byNumber = ListBy(New FcFaxProvider.FaxGetSendListParameter With {.SendDateFrom = Date.Now.AddMinutes(-5), .Subject = "%" & _tag & "%", .FaxNumber = "0311112222"})
        Xunit.Assert.Equal({"1", "3"}, byNumber.Select(Function(i) i.Subject.Substring(i.Subject.Length - 1)).OrderBy(Function(s) s))
        ' An end an hour ago comes before all three sends, so nothing is listed.
        Dim before = ListBy(New FcFaxProvider.FaxGetSendListParameter With {.SendDateTo = Date.Now.AddHours(-1), .Subject = "%" & _tag & "%"})
        Xunit.Assert.Empty(before)
        ' GetSendList is called directly, not through ListBy, because this query is expected to
        ' fail: a start date in the future is refused with code 012002.
        Dim future = _provider.GetSendList(New FcFaxProvider.FaxGetSendListParameter With {.SendDateFrom = Date.Now.AddDays(1)})
        Xunit.Assert.Equal("検索条件が不正です。（指定期間が不正です）", future.Erros("012002"))
    End Sub

    <Xunit.Fact>
    Public Sub GetSendList_keeps_the_end_date_given_with_a_start_date()
        Send(_tag & "|同|E", "0311112222", 1)
        ' Both dates are given; if the end an hour ago were dropped or replaced by the present
        ' time, the fax just sent would be listed and this assertion would fail.
        Xunit.Assert.Empty(ListBy(New FcFaxProvider.FaxGetSendListParameter With {.SendDateFrom = Date.Now.AddDays(-1), .SendDateTo = Date.Now.AddHours(-1), .Subject = "%" & _tag & "%"}))
    End Sub

    <Xunit.Fact>
    Public Sub Sent_fax_shows_its_image_and_is_resent_to_the_same_number()
        Dim key = Send(_tag & "|同|R", "0355556666", 1).SendKeys.Single()
        Dim detail = _provider.GetSendDetails(key, "1")
        Xunit.Assert.True(detail.Success)
        ' A 180° turn keeps width and height, so the size checked is the size of the image as
        ' stored.
        Using ms As New IO.MemoryStream(detail.Items.Single().GetFaxImage(RotateFlipType.Rotate180FlipNone)), img = Image.FromStream(ms)
            Xunit.Assert.Equal(New Size(1728, 2292), img.Size)
        End Using
        ' Only the send key is given; the number and subject come from the original send.
        Dim re = _provider.ReSendFax({New FcFaxProvider.FaxReSendParameter With {.SendKey = key}})
        Xunit.Assert.True(re.Success)
        Dim resent = ListBy(New FcFaxProvider.FaxGetSendListParameter With {.SendKey = re.SendKeys.Single()}).Single()
        Xunit.Assert.True(resent.IsReSend)
        Xunit.Assert.Equal("0355556666", resent.FaxNumber)
        ' The subject's first part, the tag, is read back as the "id" metadata of the resent fax.
        Xunit.Assert.Equal(_tag, resent.GetMetaInfo("id")("id"))
    End Sub
End Class

''' <summary>008's fax job: c提供票印刷送信 sends each office its pages, and the send history (dlgFAX送信履歴) lists them, against the fax stand-in and 008's database on the SQL stand-in.</summary>
<Xunit.Collection("viewer ini")>
Public Class TelmeVikFaxTests
    Implements Xunit.IClassFixture(Of FaxServiceFixture), Xunit.IClassFixture(Of TmsFixture)

    ''' <summary>
    ''' Reflection flags for the private members of c提供票印刷送信 and dlgFAX送信履歴 called below.
    ''' </summary>
    Private Const Flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
    Private ReadOnly _db As TmsFixture

    Public Sub New(fax As FaxServiceFixture, db As TmsFixture)
        _db = db
    End Sub

    ''' <summary>The slip printer with its message box taken down instead of shown, as the class allows.</summary>
    Private Class Sender
        Inherits TelmeVik.c提供票印刷送信
        Public ReadOnly Messages As New List(Of String)
        ''' <summary>
        ''' Every message is recorded and answered OK, so the send runs to its end without a dialog.
        ''' </summary>
        Protected Overrides Function ShowMessage(message As String, Buttons As MsgBoxStyle) As MsgBoxResult
            Messages.Add(message)
            Return MsgBoxResult.Ok
        End Function
    End Class

    <Xunit.Fact>
    Public Sub ProvisionSlipsGoToEachOfficesFaxAndTheHistoryListsThem()
        ' Points TelmeVik's database access at the 008 database in the SQL fixture.
        _db.Use008()
        TelmeVik.PropDB.FC_クラウドコード1 = "12"
        TelmeVik.PropDB.FC_クラウドコード2 = "345"
        ' This target month comes back in the history row as 2024年05月.
        TelmeVik.c印刷_利用提供票_別表.一括印刷_対象年月_YMD = #5/1/2024#
        Dim s = CType(GetType(TelmeVik.fc).Assembly.GetType("TelmeVik.My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
        s("FcFaxProvider_faximoAPIFS_UserId") = "office1"
        ' The password setting is stored encrypted, so it is written through
        ' FaxCryptoProvider.Encrypt.
        s("FcFaxProvider_faximoAPIFS_Password") = FcFaxProvider.FaxCryptoProvider.Encrypt("secret")
        ' A three-page report document: page index 0 for client A, 1 for B, 2 for C.
        Dim doc As New DataDynamics.ActiveReports.Document.Document
        For i = 1 To 3
            Dim p As New DataDynamics.ActiveReports.Document.Page
            p.DrawText("提供票 " & i, 1, 1, 4, 1)
            doc.Pages.Add(p)
        Next
        ' clients A and B use office 1470000001 (two pages), client C office 1470000002, whose fax number is missing
        Dim offices As New Dictionary(Of String, TelmeVik.cCashJigyosyo) From {
            {"1470000001", New TelmeVik.cCashJigyosyo With {.PK_サービス事業者 = "J1", .FAX = "03-1111-2222"}},
            {"1470000002", New TelmeVik.cCashJigyosyo With {.PK_サービス事業者 = "J2", .FAX = ""}}}
        Dim officeOf As New Dictionary(Of String, String) From {{"A", "1470000001"}, {"B", "1470000001"}, {"C", "1470000002"}}
        Dim pages As New List(Of KeyValuePair(Of String, Integer())) From {
            New KeyValuePair(Of String, Integer())("A", {0}), New KeyValuePair(Of String, Integer())("B", {1}), New KeyValuePair(Of String, Integer())("C", {2})}
        Dim sender As New Sender
        ' SendFax is private and generic, so it is bound to String keys before being invoked; the
        ' three functions map a client to its office number, to that office's record and to a
        ' client record.
        Dim sent = GetType(TelmeVik.c提供票印刷送信).GetMethod("SendFax", Flags).MakeGenericMethod(GetType(String)).Invoke(sender, {
            doc, New List(Of String)(offices.Keys), pages, Nothing, "", "提",
            New Func(Of String, String)(Function(k) officeOf(k)),
            New Func(Of String, TelmeVik.cCashJigyosyo)(Function(k) offices(officeOf(k))),
            New Func(Of String, TelmeVik.c請求_利用者情報)(Function(k) New TelmeVik.c請求_利用者情報(TelmeVik.en.請求計算方式.国保連請求_方式) With {.FK_利用者 = k})})
        ' The result is False because one office failed, even though the other office's pages went
        ' out.
        Xunit.Assert.False(CBool(sent))
        ' The one message names the failing office, the service's code and its text; office
        ' 1470000001's send is not mentioned because it succeeded.
        Xunit.Assert.Equal("FAX送信でエラーが発生しました。" & Environment.NewLine & "1470000002：001100：フォーマットが不正です。" & Environment.NewLine, sender.Messages.Single())

        Using dlg = TelmeVik.dlgFAX送信履歴.Create(Of TelmeVik.dlgFAX送信履歴.FAX種別提供票別表)()
            Dim t = GetType(TelmeVik.dlgFAX送信履歴)
            ' Loads the history through the same method the dialog's background work calls, here
            ' on the test thread.
            Dim items = t.GetMethod("GetSendItems", Flags).Invoke(dlg, {New ComponentModel.DoWorkEventArgs(Nothing), False})
            ' Only office J1's send appears, as the office without a fax number never sent.
            Dim row = CType(t.GetMethod("CreateDataSource", Flags).Invoke(dlg, {items}), DataView).Cast(Of DataRowView)().Single()
            Xunit.Assert.Equal({"提", "2024年05月", "J1", "0311112222"}, {row("FAX種別識別文字"), row("対象年月"), row("送信先事業所名"), row("送信先FAX番号")})
            ' Clients A and B share that office, so its one fax covers two clients and two pages.
            Xunit.Assert.Equal({2, 2}, {row("利用者数"), row("枚数")})
            Xunit.Assert.False(CBool(row("結果エラー")))

            ' Its image button writes the fax's TIFF and opens it with the desktop's viewer (here a script on PATH that keeps it).
            Dim bin = IO.Path.Combine(IO.Path.GetTempPath(), "t008fax_" & Guid.NewGuid().ToString("N"))
            IO.Directory.CreateDirectory(bin)
            ' The script copies to a temporary name and then renames it, so the loop below never
            ' sees shown.tif before it is fully written.
            IO.File.WriteAllText(IO.Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "cp ""$1"" """ & bin & "/shown.tmp"" && mv """ & bin & "/shown.tmp"" """ & bin & "/shown.tif""" & vbLf)
            Process.Start("chmod", "+x """ & bin & "/xdg-open""").WaitForExit()
            Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
            ' Takes the key, sub-key and kind letter from the history row, as the image button
            ' would.
            t.GetMethod("DownloadImage", Flags).Invoke(dlg, {row("送信キー"), row("送信サブキー"), row("FAX種別識別文字")})
            Dim until = Now.AddSeconds(20)
            Do Until IO.File.Exists(IO.Path.Combine(bin, "shown.tif")) OrElse Now > until
                Threading.Thread.Sleep(100)
            Loop
            Using img = Image.FromFile(IO.Path.Combine(bin, "shown.tif"))
                ' Two frames mean the TIFF holds both pages sent to office J1.
                Xunit.Assert.Equal(2, img.GetFrameCount(Imaging.FrameDimension.Page))
            End Using
            IO.Directory.Delete(bin, True)

            ' Its resend button asks first (answered Yes here), resends, says so and reloads the list.
            Dim asked As New List(Of String)
            Dim window = dlg.Handle ' the list reloads through the dialog's window, as the shown dialog has one
            Using answer As New Windows.Forms.Timer With {.Interval = 200}
                AddHandler answer.Tick, Sub()
                                            ' Reads each message box's text from its private field
                                            ' before answering Yes, so both the confirmation and
                                            ' the completion notice are recorded.
                                            For Each box In Windows.Forms.Application.OpenForms.Cast(Of Form)().Where(Function(w) w.GetType().Name = "MessageBoxForm").ToList()
                                                asked.Add(CStr(box.GetType().GetField("msgbox_text", Flags).GetValue(box)))
                                                box.DialogResult = DialogResult.Yes
                                            Next
                                        End Sub
                answer.Start()
                t.GetMethod("ReSendFax", Flags).Invoke(dlg, {row("送信キー"), row("送信サブキー")})
                Dim worker = CType(t.GetProperty("bgWorker", Flags).GetValue(dlg), ComponentModel.BackgroundWorker)
                ' DoEvents keeps the message loop running so the answering timer ticks and the
                ' worker's completion can reach the dialog.
                Do While worker.IsBusy
                    Windows.Forms.Application.DoEvents()
                    Threading.Thread.Sleep(50)
                Loop
            End Using
            Xunit.Assert.Equal({"FAXを再送信してよろしいですか？", "FAXの再送信依頼が完了しました。"}, asked)
            Dim resent = New FcFaxProvider.FaximoProvider("office1", "secret").GetSendList(New FcFaxProvider.FaxGetSendListParameter With {.SendDateTo = Date.Now, .FaxNumber = "0311112222"}).Items.Where(Function(i) i.IsReSend)
            Xunit.Assert.Equal(2, resent.Single().PageCount)
        End Using
        ' Closes TelmeVik's database objects and clears the pooled connections so no connection
        ' stays open on the 008 database after the test.
        TelmeVik.fc._AdoObj_CloseAll()
        SqlClient.SqlConnection.ClearAllPools()
    End Sub
End Class
