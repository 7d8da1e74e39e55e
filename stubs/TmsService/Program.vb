' Stand-in for the TMS upload service that FcTmgProvider (008's 請求 → TMS アップロード) posts to: it keeps each upload as a file and answers as the client reads.
''' <summary>
''' usage: TmsService.exe PORT DATA_FOLDER [CLOUD_ID ...] — listens on http://127.0.0.1:PORT/ (any
''' path ending in /check or /upload). A cloud ID is registered when DATA_FOLDER holds a folder of
''' that name; the IDs named on the command line get one. Every request carries cloudid and time
''' (the client's clock, yyyyMMddHHmmss) in its query; a clock more than ten minutes off is refused.
''' "upload" stores the body as CLOUD_ID/KIND_TIME[_all].csv and KIND.last holds the time of the
''' latest upload of that kind; "check" lists those times as lines "KIND=TIME" after "OK".
''' </summary>
Module Program
    Private ReadOnly 許容 As TimeSpan = TimeSpan.FromMinutes(10)
    Private データ As String

    Sub Main(ByVal args As String())
        データ = Path.GetFullPath(If(args.Length > 1, args(1), "tmsdata"))
        For Each id In args.Skip(2)
            Directory.CreateDirectory(Path.Combine(データ, id))
        Next
        Dim l As New HttpListener()
        l.Prefixes.Add(String.Format("http://127.0.0.1:{0}/", args(0)))
        l.Start()
        Console.WriteLine("TMS stand-in on port {0}, data in {1}", args(0), データ)
        Do
            Dim ctx = l.GetContext()
            Dim status = 200, reply As String
            Try
                reply = 処理(ctx.Request, status)
            Catch ex As Exception
                status = 500
                reply = "ERROR" & vbLf & ex.Message
            End Try
            Try
                Dim b = Encoding.UTF8.GetBytes(reply & vbLf)
                ctx.Response.StatusCode = status
                ctx.Response.ContentType = "text/plain; charset=utf-8"
                ctx.Response.OutputStream.Write(b, 0, b.Length)
                ctx.Response.Close()
            Catch ex As Exception
                ' the listener has already answered (e.g. 411 for a POST without a length)
                Console.WriteLine(ex.Message)
            End Try
        Loop
    End Sub

    Private Function 処理(ByVal req As HttpListenerRequest, ByRef status As Integer) As String
        Dim q = req.QueryString
        Dim action = req.Url.AbsolutePath.TrimEnd("/"c).Split("/"c).Last()
        Dim 時刻 As Date
        If Not Date.TryParseExact(q("time"), "yyyyMMddHHmmss", Nothing, Globalization.DateTimeStyles.None, 時刻) Then
            status = 400
            Return "BAD_REQUEST" & vbLf & "time"
        End If
        If 時刻 - Now > 許容 Then Return "TIME_AHEAD"
        If Now - 時刻 > 許容 Then Return "TIME_BEHIND"
        Dim id = If(q("cloudid"), "")
        Dim folder = Path.Combine(データ, id)
        If id = "" OrElse Not 名前として正しい(id) OrElse Not Directory.Exists(folder) Then Return "NOT_REGISTERED"
        Select Case action
            Case "check"
                Return "OK" & String.Concat(Directory.GetFiles(folder, "*.last").OrderBy(Function(f) f).Select(Function(f) vbLf & Path.GetFileNameWithoutExtension(f) & "=" & File.ReadAllText(f)))
            Case "upload"
                Dim kind = If(q("kind"), "")
                If Not 名前として正しい(kind) Then
                    status = 400
                    Return "BAD_REQUEST" & vbLf & "kind"
                End If
                Dim body As String
                Using r As New StreamReader(req.InputStream, Encoding.UTF8)
                    body = r.ReadToEnd()
                End Using
                Dim t = 時刻.ToString("yyyyMMddHHmmss")
                File.WriteAllText(Path.Combine(folder, kind & "_" & t & If(q("all") = "1", "_all", "") & ".csv"), body, New UTF8Encoding(False))
                File.WriteAllText(Path.Combine(folder, kind & ".last"), t)
                Console.WriteLine("{0}: {1} {2} ({3} lines)", id, kind, t, body.Split(CChar(vbLf)).Length)
                Return "OK"
            Case Else
                status = 404
                Return "NOT_FOUND"
        End Select
    End Function

    ''' <summary>A cloud ID or kind is used as a file name: letters, digits, '-' and '_' only.</summary>
    Private Function 名前として正しい(ByVal s As String) As Boolean
        Return s <> "" AndAlso s.All(Function(c) Char.IsLetterOrDigit(c) OrElse c = "-"c OrElse c = "_"c)
    End Function
End Module
