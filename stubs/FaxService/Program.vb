' Stand-in for the fax SOAP service (namespace urn:faximoAPI) that 004_FcFaxProvider calls: it keeps what is sent, lists it, returns its TIFF image and resends it.
''' <summary>
''' usage: FaxService.exe PORT [DATA_FOLDER]  — listens on http://127.0.0.1:PORT/ (any path).
''' Each account (SOAP header Attestation) has its own folder: rec/IDX-SUB.xml per destination,
''' doc/IDX/ with the attachments and the fax image fax.tif, rendered from the PDFs by Ghostscript (gs).
''' </summary>
Module Program
    Private ReadOnly X As XNamespace = "urn:faximoAPI"
    Private ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const OK As String = "000000"
    Private Const MaxPages As Integer = 50
    Private _dataDir As String

    Sub Main(args As String())
        Dim port = If(args.Length > 0, CInt(args(0)), 8091)
        _dataDir = Path.GetFullPath(If(args.Length > 1, args(1), "faxdata"))
        Directory.CreateDirectory(_dataDir)
        Dim listener As New HttpListener
        listener.Prefixes.Add(String.Format("http://127.0.0.1:{0}/", port))
        listener.Start()
        Console.WriteLine("fax service stand-in: http://127.0.0.1:{0}/faximoAPI  data: {1}", port, _dataDir)
        Do
            Dim ctx = listener.GetContext()
            Dim status = 200, reply As String
            Try
                reply = Handle(ctx.Request)
            Catch ex As Exception
                Console.Error.WriteLine(ex)
                status = 500
                reply = Envelope(New XElement(Soap + "Fault", New XElement("faultcode", "soap:Server"), New XElement("faultstring", ex.Message)))
            End Try
            Dim bytes = Text.Encoding.UTF8.GetBytes(reply)
            ctx.Response.StatusCode = status
            ctx.Response.ContentType = "text/xml; charset=utf-8"
            ctx.Response.ContentLength64 = bytes.Length
            If ctx.Request.HttpMethod <> "HEAD" Then ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        Loop
    End Sub

    Private Function Handle(req As HttpListenerRequest) As String
        ' GET/HEAD: reachability check of the host
        If req.HttpMethod <> "POST" Then Return "<ok/>"
        Dim doc As XDocument
        Using r As New StreamReader(req.InputStream, Text.Encoding.UTF8)
            doc = XDocument.Parse(r.ReadToEnd())
        End Using
        Dim body = doc.Root.Element(Soap + "Body").Elements().First()
        Dim op = body.Name.LocalName
        Dim att = doc.Descendants(X + "Attestation").FirstOrDefault()
        Dim user = If(att Is Nothing, "", CStr(att.Element(X + "userid")))
        Dim pass = If(att Is Nothing, "", CStr(att.Element(X + "password")))
        Dim resultName = New Dictionary(Of String, String) From {
            {"doSendRequest", "FAXSendResponse"}, {"doReSendRequest", "FAXReSendResponse"},
            {"getSendList", "FAXSendListResponse"}, {"getSendDetail", "FAXSendDetailResponse"}}
        If Not resultName.ContainsKey(op) Then Throw New InvalidOperationException("unknown operation " & op)
        Dim result As New XElement(X + resultName(op))
        If String.IsNullOrEmpty(user) OrElse String.IsNullOrEmpty(pass) Then
            result.Add(New XElement(X + "result", "001001"))
        Else
            Dim dir = Path.Combine(_dataDir, Regex.Replace(user, "[^0-9A-Za-z_-]", "_"))
            Directory.CreateDirectory(Path.Combine(dir, "rec"))
            Select Case op
                Case "doSendRequest" : DoSend(dir, body, result)
                Case "doReSendRequest" : DoReSend(dir, body, result)
                Case "getSendList" : GetList(dir, body, result)
                Case "getSendDetail" : GetDetail(dir, body, result)
            End Select
        End If
        Return Envelope(New XElement(X + (op & "Response"), result))
    End Function

    Private Function Envelope(content As XElement) As String
        Dim env As New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", Soap.NamespaceName), New XElement(Soap + "Body", content))
        Return "<?xml version=""1.0"" encoding=""utf-8""?>" & env.ToString(SaveOptions.DisableFormatting)
    End Function

    ' ---- send ----
    Private Sub DoSend(dir As String, body As XElement, result As XElement)
        Dim items = body.Elements(X + "SendData").ToList()
        If items.Count = 0 Then result.Add(New XElement(X + "result", "001100")) : Return
        result.Add(New XElement(X + "result", OK))
        For Each sd In items
            Dim numbers = sd.Elements(X + "sendto").Select(Function(e) e.Value).ToList()
            Dim files = sd.Elements(X + "Attachment").ToList()
            Dim code = CheckNumbers(numbers, "021")
            If numbers.Count = 0 OrElse numbers.Contains("") OrElse files.Count = 0 Then code = "001100"
            If code <> OK Then
                result.Add(Accepted(Nothing, code))
                Continue For
            End If
            Dim idx = NextId()
            Dim docDir = Path.Combine(dir, "doc", idx)
            Directory.CreateDirectory(docDir)
            Dim saved As New List(Of String)
            For Each a In files
                saved.Add(Path.Combine(docDir, Path.GetFileName(CStr(a.Element(X + "attachmentname")))))
                File.WriteAllBytes(saved.Last(), Convert.FromBase64String(CStr(a.Element(X + "attachmentdata"))))
            Next
            Dim pages = Render(saved, Path.Combine(docDir, "fax.tif"))
            ' 5 = sent, 9204 = attachment that cannot be faxed, 9207 = too many pages at once
            Dim status = If(pages < 0, "9204", If(pages > MaxPages, "9207", "5"))
            For i = 0 To numbers.Count - 1
                SaveRecord(dir, New XElement(X + "SendResultList",
                    New XElement(X + "idxcnt", idx), New XElement(X + "subidxcnt", (i + 1).ToString()),
                    New XElement(X + "userkey", CStr(sd.Element(X + "userkey"))), New XElement(X + "senddate", Now8601()),
                    New XElement(X + "sendto", numbers(i)), New XElement(X + "tsid", CStr(sd.Element(X + "tsid"))),
                    New XElement(X + "retrynum", If(CStr(sd.Element(X + "retrynum")), "0")),
                    New XElement(X + "resaddress", CStr(sd.Element(X + "resaddress"))), New XElement(X + "subject", CStr(sd.Element(X + "subject"))),
                    New XElement(X + "pagenum", Math.Max(pages, 0)), New XElement(X + "status", status), New XElement(X + "statusdetail", "")))
            Next
            result.Add(Accepted(idx, OK))
        Next
    End Sub

    ''' <summary>Answer to one send or resend item: its new key (none when refused), time and code.</summary>
    Private Function Accepted(idx As String, code As String) As XElement
        Return New XElement(X + "SendDataResponse", If(idx Is Nothing, Nothing, New XElement(X + "idxcnt", idx)), New XElement(X + "accepttime", Now8601()), New XElement(X + "result", code))
    End Function

    ' prefix "021" (send) or "024" (resend): the service's codes for bad fax numbers
    Private Function CheckNumbers(numbers As List(Of String), prefix As String) As String
        If prefix = "021" AndAlso numbers.Distinct().Count() <> numbers.Count Then Return "021002"
        If numbers.Any(Function(n) Not Regex.IsMatch(n, "^[0-9]*$")) Then Return prefix & If(prefix = "021", "003", "004")
        If numbers.Any(Function(n) n.Length > 20) Then Return prefix & If(prefix = "021", "004", "005")
        Return OK
    End Function

    ''' <summary>
    ''' Renders the attachments (PDF) with Ghostscript into one multi-page fax TIFF; returns its page
    ''' count, or -1 when an attachment cannot be faxed.
    ''' </summary>
    Private Function Render(files As List(Of String), target As String) As Integer
        For Each f In files
            Dim head = New Byte(3) {}
            Using s = File.OpenRead(f)
                s.Read(head, 0, 4)
            End Using
            If Text.Encoding.ASCII.GetString(head) <> "%PDF" Then Return -1
        Next
        Dim args = String.Format("-q -dNOPAUSE -dBATCH -dSAFER -sDEVICE=tiffg4 -r204x196 ""-sOutputFile={0}"" ", target) &
                   String.Join(" ", files.Select(Function(f) """" & f & """"))
        Using p = Process.Start(New ProcessStartInfo("gs", args) With {.UseShellExecute = False})
            p.WaitForExit()
            If p.ExitCode <> 0 OrElse Not File.Exists(target) Then Return -1
        End Using
        Using img = Image.FromFile(target)
            Return img.GetFrameCount(Imaging.FrameDimension.Page)
        End Using
    End Function

    ' ---- resend ----
    Private Sub DoReSend(dir As String, body As XElement, result As XElement)
        Dim items = body.Elements(X + "ReSendData").ToList()
        If items.Count = 0 Then result.Add(New XElement(X + "result", "001100")) : Return
        result.Add(New XElement(X + "result", OK))
        For Each rs In items
            Dim rec = LoadRecord(dir, CStr(rs.Element(X + "idxcnt")), CStr(rs.Element(X + "subidxcnt")))
            Dim number = CStr(rs.Element(X + "resendto"))
            If String.IsNullOrEmpty(number) AndAlso rec IsNot Nothing Then number = rec.Element(X + "sendto").Value
            Dim code = If(rec Is Nothing, "024003", CheckNumbers(New List(Of String) From {number}, "024"))
            If code = OK AndAlso rec.Element(X + "status").Value = "9204" Then code = "024002"
            If code <> OK Then
                result.Add(Accepted(Nothing, code))
                Continue For
            End If
            Dim oldIdx = rec.Element(X + "idxcnt").Value, idx = NextId()
            Directory.CreateDirectory(Path.Combine(dir, "doc", idx))
            File.Copy(Path.Combine(dir, "doc", oldIdx, "fax.tif"), Path.Combine(dir, "doc", idx, "fax.tif"))
            rec.Element(X + "idxcnt").Value = idx
            rec.Element(X + "subidxcnt").Value = "1"
            rec.Element(X + "sendto").Value = number
            rec.Element(X + "senddate").Value = Now8601()
            rec.Element(X + "subject").Value = String.Format("再送:{0}:{1}", oldIdx, rec.Element(X + "subject").Value)
            rec.Element(X + "status").Value = "5"
            SaveRecord(dir, rec)
            result.Add(Accepted(idx, OK))
        Next
    End Sub

    ' ---- list ----
    Private Sub GetList(dir As String, body As XElement, result As XElement)
        Dim cond = body.Descendants(X + "SendListSearchCondition").FirstOrDefault()
        Dim filters = If(cond Is Nothing, New List(Of XElement), cond.Elements().Where(Function(e) e.Value <> "").ToList())
        Dim value = Function(name As String) filters.Where(Function(e) e.Name.LocalName = name).Select(Function(e) e.Value).FirstOrDefault()
        If filters.Count = 0 Then result.Add(New XElement(X + "result", "012001")) : Return
        Dim from = If(value("from") Is Nothing, Date.MinValue, XmlConvert.ToDateTime(value("from"), XmlDateTimeSerializationMode.Utc))
        Dim [to] = If(value("to") Is Nothing, Date.MaxValue, XmlConvert.ToDateTime(value("to"), XmlDateTimeSerializationMode.Utc))
        If from > [to] Then result.Add(New XElement(X + "result", "012002")) : Return
        Dim subjectPattern = If(value("subject") Is Nothing, Nothing, "^" & Regex.Escape(value("subject")).Replace("%", ".*").Replace("_", ".") & "$")
        Dim rows As New List(Of XElement)
        For Each f In Directory.GetFiles(Path.Combine(dir, "rec"), "*.xml").OrderBy(Function(p) p, StringComparer.Ordinal)
            Dim rec = XElement.Load(f)
            Dim sent = XmlConvert.ToDateTime(rec.Element(X + "senddate").Value, XmlDateTimeSerializationMode.Utc)
            If sent < from OrElse sent > [to] Then Continue For
            If subjectPattern IsNot Nothing AndAlso Not Regex.IsMatch(rec.Element(X + "subject").Value, subjectPattern) Then Continue For
            If {"sendto", "userkey", "idxcnt", "status", "statusdetail"}.Any(Function(n) value(n) IsNot Nothing AndAlso value(n) <> rec.Element(X + n).Value) Then Continue For
            rows.Add(rec)
        Next
        Dim max = value("maximumresponse")
        If max IsNot Nothing Then rows = rows.Take(CInt(max)).ToList()
        result.Add(New XElement(X + "result", OK), New XElement(X + "count", rows.Count), rows)
    End Sub

    ' ---- detail ----
    Private Sub GetDetail(dir As String, body As XElement, result As XElement)
        result.Add(New XElement(X + "result", OK))
        For Each il In body.Elements(X + "IdxList")
            Dim rec = LoadRecord(dir, CStr(il.Element(X + "idxcnt")), CStr(il.Element(X + "subidxcnt")))
            If rec Is Nothing Then Continue For
            rec.Name = X + "SendDetail"
            Dim tif = Path.Combine(dir, "doc", rec.Element(X + "idxcnt").Value, "fax.tif")
            If File.Exists(tif) Then
                ' the picture travels as base64 text, itself carried as base64Binary
                Dim b64 = Convert.ToBase64String(File.ReadAllBytes(tif))
                rec.Add(New XElement(X + "sendpicture", Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(b64))))
            End If
            result.Add(rec)
        Next
    End Sub

    ' ---- storage ----
    Private Function NextId() As String
        Dim seqFile = Path.Combine(_dataDir, "seq.txt")
        Dim n = If(File.Exists(seqFile), CLng(File.ReadAllText(seqFile)), 1000000000L) + 1
        File.WriteAllText(seqFile, n.ToString())
        Return n.ToString()
    End Function

    Private Sub SaveRecord(dir As String, rec As XElement)
        rec.Save(Path.Combine(dir, "rec", rec.Element(X + "idxcnt").Value & "-" & rec.Element(X + "subidxcnt").Value & ".xml"))
    End Sub

    Private Function LoadRecord(dir As String, idx As String, subIdx As String) As XElement
        If Not Regex.IsMatch(idx & "-" & subIdx, "^[0-9]+-[0-9]+$") Then Return Nothing
        Dim f = Path.Combine(dir, "rec", idx & "-" & subIdx & ".xml")
        Return If(File.Exists(f), XElement.Load(f), Nothing)
    End Function

    Private Function Now8601() As String
        ' the service keeps whole seconds
        Dim t = Date.UtcNow
        Return XmlConvert.ToString(t.AddTicks(-(t.Ticks Mod TimeSpan.TicksPerSecond)), XmlDateTimeSerializationMode.Utc)
    End Function
End Module
