' Stand-in for the vendor's web server that 003_FCWebAccess talks to: one HTTP request as it arrives.
''' <summary>
''' One HTTP request as the helper sends it: GET with a query, POST as a form
''' (jn=..&amp;ci=..&amp;…, values read URL-decoded, as a web server reads them) or as multipart/form-data with one file.
''' </summary>
Public Class Request
    Public Class Part
        Public Name As String
        Public Data As Byte()
    End Class

    Public Method As String = ""
    Public Path As String = ""
    Public File As Part
    Private ReadOnly Pairs As New List(Of KeyValuePair(Of String, String))

    Public Function Field(name As String) As String
        Return Fields(name).FirstOrDefault()
    End Function

    Public Function Fields(name As String) As IEnumerable(Of String)
        Return Pairs.Where(Function(kv) kv.Key = name).Select(Function(kv) kv.Value)
    End Function

    Public Shared Function Read(s As Stream) As Request
        Dim r As New Request
        Dim head As String = ReadHead(s)
        Dim lines As String() = head.Split(New String() {vbCrLf}, StringSplitOptions.None)
        Dim first As String() = lines(0).Split(" "c)
        r.Method = first(0)
        Dim target As String = If(first.Length > 1, first(1), "")
        Dim q As Integer = target.IndexOf("?"c)
        r.Path = If(q < 0, target, target.Substring(0, q))
        If q >= 0 Then r.AddForm(target.Substring(q + 1))
        Dim headers As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each line In lines.Skip(1)
            Dim c As Integer = line.IndexOf(":"c)
            If c > 0 Then headers(line.Substring(0, c).Trim()) = line.Substring(c + 1).Trim()
        Next
        Dim length As Integer = 0
        ' Only Content-Length sizes the body here; a chunked body, which HTTP/1.1 servers must
        ' accept, has no such header and is read as empty.
        If headers.ContainsKey("Content-Length") Then length = CInt(headers("Content-Length"))
        Dim body(length - 1) As Byte
        Dim got As Integer = 0
        While got < length
            Dim n As Integer = s.Read(body, got, length - got)
            If n <= 0 Then Exit While
            got += n
        End While
        Dim type As String = If(headers.ContainsKey("Content-Type"), headers("Content-Type"), "")
        Dim b As Integer = type.IndexOf("boundary=")
        If b >= 0 Then
            r.AddParts(body, got, type.Substring(b + 9).Trim(""""c))
        ElseIf got > 0 Then
            r.AddForm(Encoding.UTF8.GetString(body, 0, got))
        End If
        Return r
    End Function

    Private Shared Function ReadHead(s As Stream) As String
        Dim bytes As New List(Of Byte)
        Do
            Dim v As Integer = s.ReadByte()
            If v < 0 Then Exit Do
            bytes.Add(CByte(v))
        Loop Until bytes.Count >= 4 AndAlso bytes(bytes.Count - 4) = 13 AndAlso bytes(bytes.Count - 3) = 10 AndAlso bytes(bytes.Count - 2) = 13 AndAlso bytes(bytes.Count - 1) = 10
        Return Encoding.UTF8.GetString(bytes.ToArray()).TrimEnd()
    End Function

    Private Sub AddForm(text As String)
        For Each pair In text.Split("&"c)
            Dim e As Integer = pair.IndexOf("="c)
            ' Only the value is URL-decoded here; the name stays as sent, whereas standard form
            ' decoding decodes names too.
            If e > 0 Then Pairs.Add(New KeyValuePair(Of String, String)(pair.Substring(0, e), Uri.UnescapeDataString(pair.Substring(e + 1).Replace("+", " "))))
        Next
    End Sub

    ''' <summary>Splits the body on "--boundary"; each part is headers, a blank line, then its bytes.</summary>
    Private Sub AddParts(body As Byte(), length As Integer, boundary As String)
        Dim latin As Encoding = Encoding.GetEncoding(28591)
        Dim text As String = latin.GetString(body, 0, length)
        For Each chunk In text.Split(New String() {"--" & boundary}, StringSplitOptions.None)
            Dim split As Integer = chunk.IndexOf(vbCrLf & vbCrLf)
            If split < 0 Then Continue For
            Dim partHead As String = Encoding.UTF8.GetString(latin.GetBytes(chunk.Substring(0, split)))
            Dim data As String = chunk.Substring(split + 4)
            If data.EndsWith(vbCrLf) Then data = data.Substring(0, data.Length - 2)
            Dim name As String = Attr(partHead, "name")
            Dim fileName As String = Attr(partHead, "filename")
            If fileName IsNot Nothing Then
                File = New Part With {.Name = fileName, .Data = latin.GetBytes(data)}
            ElseIf name IsNot Nothing Then
                Pairs.Add(New KeyValuePair(Of String, String)(name, Encoding.UTF8.GetString(latin.GetBytes(data))))
            End If
        Next
    End Sub

    Private Shared Function Attr(head As String, key As String) As String
        Dim m = RegularExpressions.Regex.Match(head, "[; ]" & key & "=""([^""]*)""")
        Return If(m.Success, m.Groups(1).Value, Nothing)
    End Function
End Class
