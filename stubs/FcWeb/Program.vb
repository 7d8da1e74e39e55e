' Stand-in for the vendor's web server (HTTPS pages under /<folder>/*.php) that 003_FCWebAccess talks to.

''' <summary>
''' usage: FcWeb.exe DATA_FOLDER [PORT [FLAGS [ADMIN_ID ADMIN_PW]]]
''' Listens on 127.0.0.1:PORT (default 443) with a self-made certificate for 127.0.0.1, made with
''' openssl at first start into DATA_FOLDER and added to the current user's trusted roots. Each
''' account (jn, ci) is the folder DATA_FOLDER/jn_ci: account.txt (service flags, last upload stamps,
''' mail, facility info), uploads/ (zips from upload.php), backup/ (uploadbkup.php), inbox/ (rows the
''' web side holds for the office: makeCSVintoZip.php zips them, deleteCSV.php removes them).
''' FLAGS (default 111) are the service flags a new account starts with.
''' </summary>
Module Program
    Private DataDir As String
    Private NewFlags As String = "111"
    Private AdminId As String = ""
    Private AdminPw As String = ""
    Private Cert As X509Certificate2
    Private ReadOnly Lock As New Object
    ''' <summary>Stamp a kind has before its first upload; its leading "1" asks for a full export.</summary>
    Private Const 初回 As String = "1900-01-01 00:00:00"
    ''' <summary>Which stamp (jn, gen, ang, stf of getlatestdate) an uploaded file renews.</summary>
    Private ReadOnly Kinds As String()() = {New String() {"jn", "u", ".cif"}, New String() {"gen", "s", ".sif"},
                                            New String() {"ang", "k", ".kif"}, New String() {"stf", "", ".hif"}}

    Function Main(args As String()) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: FcWeb.exe DATA_FOLDER [PORT [FLAGS [ADMIN_ID ADMIN_PW]]]")
            Return 2
        End If
        DataDir = Path.GetFullPath(args(0))
        Directory.CreateDirectory(DataDir)
        Dim port As Integer = If(args.Length > 1, CInt(args(1)), 443)
        If args.Length > 2 Then NewFlags = args(2)
        If args.Length > 4 Then AdminId = args(3) : AdminPw = args(4)
        Cert = LoadCertificate()
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("FcWeb stand-in on https://127.0.0.1:{0}/, accounts in {1}", port, DataDir)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim t As New Threading.Thread(Sub() Serve(client)) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    ''' <summary>Makes the key pair once (openssl), then trusts the certificate for this user.</summary>
    Private Function LoadCertificate() As X509Certificate2
        Dim pfx As String = Path.Combine(DataDir, "server.pfx")
        If Not File.Exists(pfx) Then
            Dim key As String = Path.Combine(DataDir, "server.key"), crt As String = Path.Combine(DataDir, "server.crt")
            ' A subject of its own: Mono keeps trusted roots under their subject's hash, so a second
            ' certificate named only CN=127.0.0.1 would take the first one's file, and cert-sync drops both.
            Run("openssl", "req -x509 -newkey rsa:2048 -nodes -days 3650 -subj /CN=127.0.0.1/O=FcWeb-" & Guid.NewGuid().ToString("N") & " -addext subjectAltName=IP:127.0.0.1 " &
                    "-addext basicConstraints=critical,CA:TRUE -keyout """ & key & """ -out """ & crt & """")
            Run("openssl", "pkcs12 -export -passout pass: -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1 -in """ & crt &
                    """ -inkey """ & key & """ -out """ & pfx & """")
            File.Delete(key)
        End If
        Dim c As New X509Certificate2(pfx, "", X509KeyStorageFlags.Exportable)
        Dim store As New X509Store(StoreName.Root, StoreLocation.CurrentUser)
        store.Open(OpenFlags.ReadWrite)
        If store.Certificates.Find(X509FindType.FindByThumbprint, c.Thumbprint, False).Count = 0 Then
            store.Add(New X509Certificate2(c.Export(X509ContentType.Cert)))
        End If
        store.Close()
        ' Mono's TLS reads its own copy of the trusted roots; cert-sync puts the certificate there.
        Try
            Run("cert-sync", "--user """ & Path.Combine(DataDir, "server.crt") & """")
        Catch ex As ComponentModel.Win32Exception
        End Try
        Return c
    End Function

    Private Sub Run(program As String, arguments As String)
        Dim psi As New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Using p As Process = Process.Start(psi)
            Dim errText As String = p.StandardError.ReadToEnd() & p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New Exception(program & " " & arguments & vbLf & errText)
        End Using
    End Sub

    Private Sub Serve(client As TcpClient)
        Try
            Using tcp As TcpClient = client, ssl As New SslStream(tcp.GetStream(), False)
                ssl.AuthenticateAsServer(Cert, False, SslProtocols.Tls12, False)
                Dim req As Request = Request.Read(ssl)
                Dim page As String = req.Path.Substring(req.Path.LastIndexOf("/"c) + 1)
                Console.WriteLine("{0} {1}", req.Method, req.Path)
                If page = "makeCSVintoZip.php" Then
                    Dim zip As Byte() = Nothing
                    SyncLock Lock
                        zip = InboxZip(req)
                    End SyncLock
                    ' The header goes out on its own: the caller drops its first read as the header.
                    Send(ssl, "HTTP/1.0 200 OK" & vbCrLf & "Content-Type: application/zip" & vbCrLf & vbCrLf)
                    ssl.Write(zip, 0, zip.Length)
                Else
                    Dim answer As String
                    SyncLock Lock
                        answer = PageAnswer(page, req)
                    End SyncLock
                    Dim status As String = If(answer Is Nothing, "404 Not Found", "200 OK")
                    Send(ssl, "HTTP/1.0 " & status & vbCrLf & "Content-Type: text/plain" & vbCrLf & vbCrLf & If(answer, status) & vbCrLf)
                End If
                ssl.Flush()
            End Using
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub Send(s As Stream, text As String)
        Dim b As Byte() = Encoding.UTF8.GetBytes(text)
        s.Write(b, 0, b.Length)
        s.Flush()
    End Sub

    ''' <summary>The one-line answer of a page, or Nothing for a page this server does not have.</summary>
    Private Function PageAnswer(page As String, req As Request) As String
        ' The first request and the facility registration (005 sends it first, also after a reset) open a new account.
        Dim acct As Account = Account.Open(req.Field("jn"), req.Field("ci"), page = "getlatestdate.php" OrElse page = "faclinfoset.php")
        Select Case page
            Case "getlatestdate.php"
                If acct Is Nothing Then Return "0001"
                Return String.Join(",", acct("flags"), acct("jn"), acct("gen"), acct("ang"), acct("stf"))
            Case "upload.php", "uploadbkup.php", "refreshaccount.php", "faclmailset.php", "getfaclinfo.php",
                 "faclinfoset.php", "resetfacl.php", "deleteCSV.php"
                If acct Is Nothing Then Return If(page = "deleteCSV.php", "error count =-1", "0001")
        End Select
        Select Case page
            Case "upload.php"
                Dim f As Request.Part = req.File
                If f Is Nothing OrElse Not f.Name.ToLower.EndsWith(".zip") Then Return "0002"
                Dim saved As String = acct.Save("uploads", f)
                ' "jn_ci_yyyyMMddHHmmss.zip": the export start renews the stamp of each kind it holds.
                Dim stamp As String = Path.GetFileNameWithoutExtension(f.Name)
                stamp = DateTime.ParseExact(stamp.Substring(stamp.LastIndexOf("_"c) + 1), "yyyyMMddHHmmss", Nothing).ToString("yyyy-MM-dd HH:mm:ss")
                Using z = Compression.ZipFile.OpenRead(saved)
                    For Each kind In Kinds
                        If z.Entries.Any(Function(e) e.Name.EndsWith(kind(2)) OrElse (kind(1) <> "" AndAlso e.Name.StartsWith(kind(1)) AndAlso e.Name.EndsWith(".bif"))) Then
                            acct(kind(0)) = stamp
                        End If
                    Next
                End Using
                acct.Store()
                Return "0000"
            Case "refreshaccount.php"
                ' The full upload that asked for this refresh replaces what the account held before.
                Dim zips = Directory.GetFiles(acct.Dir("uploads"), "*.zip").OrderBy(Function(p) Path.GetFileName(p)).ToList()
                ' A full export with nothing to send (an office without rows) uploaded nothing: nothing to replace.
                If zips.Count = 0 Then Return "0000"
                Dim last As String = Path.GetFileNameWithoutExtension(zips.Last())
                For Each z In zips
                    If Not Path.GetFileNameWithoutExtension(z).EndsWith(last.Substring(last.LastIndexOf("_"c))) Then File.Delete(z)
                Next
                Return "0000"
            Case "uploadbkup.php"
                Dim f As Request.Part = req.File
                If f Is Nothing Then Return "0002"
                If f.Data.Length.ToString() <> req.Field("fs") Then Return "0003"
                acct.Save("backup", f)
                Return "0000"
            Case "faclmailset.php"
                acct("mail") = req.Field("ma")
                acct("sendmail") = req.Field("sm")
                acct.Store()
                Return "0000"
            Case "getfaclinfo.php"
                ' The notification flag pem stored (1 on, 2 off) and the address, as 005's mail dialog reads them.
                Return acct("sendmail") & "," & acct("mail")
            Case "faclinfoset.php"
                ' Ends in 1 when the update key differs from the one sent last time.
                Dim changed As Boolean = acct("uk") <> "" AndAlso acct("uk") <> req.Field("uk")
                acct("nn") = req.Field("nn")
                acct("sv") = req.Field("sv")
                acct("uk") = req.Field("uk")
                acct.Store()
                Return If(changed, "0001", "0000")
            Case "resetfacl.php"
                ' 9901 an unknown administrator ID, 9902 a wrong password: 005 tells the user either as such.
                If AdminId = "" OrElse req.Field("ad") <> AdminId Then Return "9901"
                If req.Field("pw") <> AdminPw Then Return "9902"
                Directory.Delete(acct.Dir(""), True)
                Return "0000"
            Case "deleteCSV.php"
                Dim missing As Integer = 0
                For Each key In req.Fields("fl[]")
                    Dim p As String = Path.Combine(acct.Dir("inbox"), Path.GetFileName(key))
                    If File.Exists(p) Then File.Delete(p) Else missing += 1
                Next
                Return "error count =" & missing
        End Select
        Return Nothing
    End Function

    ''' <summary>The account's inbox rows as a zip, one file per row; empty for an unknown account.</summary>
    Private Function InboxZip(req As Request) As Byte()
        Dim acct As Account = Account.Open(req.Field("jn"), req.Field("ci"), False)
        Using ms As New MemoryStream()
            Using z As New Compression.ZipArchive(ms, Compression.ZipArchiveMode.Create, True)
                If acct IsNot Nothing Then
                    For Each f In Directory.GetFiles(acct.Dir("inbox"))
                        Using w = z.CreateEntry(Path.GetFileName(f)).Open()
                            Dim b As Byte() = File.ReadAllBytes(f)
                            w.Write(b, 0, b.Length)
                        End Using
                    Next
                End If
            End Using
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>One office's folder and its account.txt (key=value lines).</summary>
    Private Class Account
        Private ReadOnly Root As String
        Private ReadOnly Values As New Dictionary(Of String, String)

        Public Shared Function Open(jn As String, ci As String, create As Boolean) As Account
            If Not IsName(jn) OrElse Not IsName(ci) Then Return Nothing
            Dim a As New Account(Path.Combine(DataDir, jn & "_" & ci))
            If File.Exists(a.FilePath) Then
                For Each line In File.ReadAllLines(a.FilePath)
                    Dim i As Integer = line.IndexOf("="c)
                    If i > 0 Then a.Values(line.Substring(0, i)) = line.Substring(i + 1)
                Next
            ElseIf create Then
                a("flags") = NewFlags
                For Each kind In Kinds
                    a(kind(0)) = 初回
                Next
                a.Store()
            Else
                Return Nothing
            End If
            Return a
        End Function

        Private Shared Function IsName(s As String) As Boolean
            Return s <> "" AndAlso s.All(Function(ch) Char.IsLetterOrDigit(ch) OrElse ch = "-"c)
        End Function

        Private Sub New(root As String)
            Me.Root = root
        End Sub

        Private ReadOnly Property FilePath As String
            Get
                Return Path.Combine(Root, "account.txt")
            End Get
        End Property

        Default Public Property Item(key As String) As String
            Get
                Return If(Values.ContainsKey(key), Values(key), "")
            End Get
            Set(value As String)
                Values(key) = value
            End Set
        End Property

        Public Function Dir(name As String) As String
            Dim d As String = If(name = "", Root, Path.Combine(Root, name))
            Directory.CreateDirectory(d)
            Return d
        End Function

        Public Sub Store()
            Dir("")
            File.WriteAllLines(FilePath, Values.Select(Function(kv) kv.Key & "=" & kv.Value))
        End Sub

        Public Function Save(folder As String, f As Request.Part) As String
            Dim p As String = Path.Combine(Dir(folder), Path.GetFileName(f.Name))
            File.WriteAllBytes(p, f.Data)
            Return p
        End Function
    End Class
End Module
