''' <summary>What the TMS upload service answered, as 008's TMS screen words it.</summary>
Public Enum TmgUploaderResult
    成功
    クラウドID未登録
    その他
    サーバー側エラー
    システム時間進みすぎ
    システム時間遅れすぎ
End Enum

''' <summary>
''' Client of the TMS upload service (My.Settings.TmgServiceUrl). Each call is an HTTP POST to the
''' service address plus an action ("check" or "upload") with the office's cloud ID
''' (K_管理情報.クラウドID), this PC's clock and, for uploads, the kind of data and its CSV text
''' (UTF-8) as the body. The first line of the reply is one word: OK, NOT_REGISTERED, TIME_AHEAD or
''' TIME_BEHIND; "check" adds one line "kind=time" per kind the service holds, the clock sent with
''' the last upload of that kind.
''' </summary>
Public Class TmgUploader
    Private Const 時刻書式 As String = "yyyyMMddHHmmss"

    ''' <summary>Rows and columns sent by Upload利用者職員情報, per kind: residents, then staff.</summary>
    Private Shared ReadOnly 利用者職員_定義 As String()() = {
        New String() {"residents", "M_利用者_個人", "PK_利用者", "対象年月", "姓", "名", "姓_ﾌﾘｶﾞﾅ", "名_ﾌﾘｶﾞﾅ", "性別", "生年月日", "保険者番号", "被保険者番号", "要介護状態区分等", "サービス開始日", "サービス終了日", "有効フラグ", "レコード更新情報", "レコード削除情報"},
        New String() {"staff", "M_登録情報_職員", "職員コード", "職員名称_姓", "職員名称_名", "職員名称_姓F", "職員名称_名F", "性別", "生年月日", "採用年月日", "有効フラグ", "レコード更新情報", "レコード削除情報"}}

    ''' <summary>Asks whether the service has this office's cloud ID registered.</summary>
    Public Function CheckCloudId() As TmgUploaderResult
        Using cn = 接続()
            Return 送信("check", クラウドID(cn), Now, "", Nothing)
        End Using
    End Function

    ''' <summary>Sends one month's sales: the CSV lines (header first) joined with CRLF.</summary>
    Public Function UploadWith売上情報(ByVal csv As String) As TmgUploaderResult
        Using cn = 接続()
            Return 送信("upload?kind=sales", クラウドID(cn), Now, csv, Nothing)
        End Using
    End Function

    ''' <summary>
    ''' Sends the residents and the staff. 全行: every row not deleted; otherwise the rows created,
    ''' changed or deleted since the clock of the last upload of that kind the service holds (every
    ''' row not deleted when it holds none).
    ''' </summary>
    Public Function Upload利用者職員情報(ByVal 全行 As Boolean) As TmgUploaderResult
        Dim 時刻 = Now
        Dim 前回 As New Dictionary(Of String, String)
        Using cn = 接続()
            Dim id = クラウドID(cn)
            Dim result = 送信("check", id, 時刻, "", 前回)
            For Each 定義 In 利用者職員_定義
                If result <> TmgUploaderResult.成功 Then Exit For
                Dim cmd = cn.CreateCommand()
                Dim cols = 定義.Skip(2).ToArray()
                cmd.CommandText = "SELECT [" & String.Join("],[", cols) & "] FROM [" & 定義(1) & "]"
                If 全行 OrElse Not 前回.ContainsKey(定義(0)) Then
                    cmd.CommandText &= " WHERE [レコード削除情報] Is Null"
                Else
                    cmd.CommandText &= " WHERE [レコード作成情報] >= @since Or [レコード更新情報] >= @since Or [レコード削除情報] >= @since"
                    cmd.Parameters.AddWithValue("@since", Date.ParseExact(前回(定義(0)), 時刻書式, Nothing))
                End If
                result = 送信("upload?kind=" & 定義(0) & "&all=" & If(全行, "1", "0"), id, 時刻, CSV(cmd, cols), Nothing)
            Next
            Return result
        End Using
    End Function

    ''' <summary>The rows of cmd as CSV: a header of the column names, dates as yyyy/MM/dd HH:mm:ss.</summary>
    Private Shared Function CSV(ByVal cmd As SqlCommand, ByVal cols As String()) As String
        Dim sb As New StringBuilder(String.Join(",", cols))
        Using r = cmd.ExecuteReader()
            While r.Read()
                sb.Append(vbCrLf)
                For i = 0 To cols.Length - 1
                    Dim v = r.GetValue(i)
                    Dim s = If(TypeOf v Is Date, CDate(v).ToString("yyyy/MM/dd HH:mm:ss"), Convert.ToString(v))
                    If s.IndexOfAny(",""" & vbCrLf) >= 0 Then s = """" & s.Replace("""", """""") & """"
                    sb.Append(If(i = 0, "", ",")).Append(s)
                Next
            End While
        End Using
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Posts to the service. A reply of status 500 or above is a server-side error; any other
    ''' non-OK status or unknown word is その他. No connection at all is thrown to the caller.
    ''' </summary>
    Private Shared Function 送信(ByVal action As String, ByVal id As String, ByVal 時刻 As Date, ByVal body As String, ByVal 前回 As Dictionary(Of String, String)) As TmgUploaderResult
        Dim url = My.Settings.TmgServiceUrl & action & If(action.Contains("?"), "&", "?") &
            "cloudid=" & Uri.EscapeDataString(id) & "&time=" & 時刻.ToString(時刻書式)
        Dim req = CType(WebRequest.Create(url), HttpWebRequest)
        req.Method = "POST"
        req.ContentType = "text/csv; charset=utf-8"
        Dim data = Encoding.UTF8.GetBytes(body)
        req.ContentLength = data.Length
        Using s = req.GetRequestStream()
            s.Write(data, 0, data.Length)
        End Using
        Dim lines As String()
        Try
            Using res = CType(req.GetResponse(), HttpWebResponse), rd As New StreamReader(res.GetResponseStream(), Encoding.UTF8)
                lines = rd.ReadToEnd().Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            End Using
        Catch ex As WebException When ex.Response IsNot Nothing
            Return If(CInt(CType(ex.Response, HttpWebResponse).StatusCode) >= 500, TmgUploaderResult.サーバー側エラー, TmgUploaderResult.その他)
        End Try
        For Each l In lines.Skip(1)
            Dim i = l.IndexOf("="c)
            If 前回 IsNot Nothing AndAlso i > 0 Then 前回(l.Substring(0, i)) = l.Substring(i + 1)
        Next
        Select Case If(lines.Length = 0, "", lines(0))
            Case "OK" : Return TmgUploaderResult.成功
            Case "NOT_REGISTERED" : Return TmgUploaderResult.クラウドID未登録
            Case "TIME_AHEAD" : Return TmgUploaderResult.システム時間進みすぎ
            Case "TIME_BEHIND" : Return TmgUploaderResult.システム時間遅れすぎ
            Case Else : Return TmgUploaderResult.その他
        End Select
    End Function

    Private Shared Function クラウドID(ByVal cn As SqlConnection) As String
        Dim cmd = cn.CreateCommand()
        cmd.CommandText = "SELECT [クラウドID] FROM [K_管理情報]"
        Return Convert.ToString(cmd.ExecuteScalar())
    End Function

    ''' <summary>
    ''' Opens the program's database as 008 names it in its ini (My.Settings.IniFile, in the program
    ''' folder): [MSEE] ds (this PC when empty), instance and db.
    ''' </summary>
    Private Shared Function 接続() As SqlConnection
        Dim msee As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {{"ds", ""}, {"instance", ""}, {"db", ""}}
        Dim sec = ""
        For Each l In File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, My.Settings.IniFile), Encoding.Default)
            l = l.Trim()
            Dim i = l.IndexOf("="c)
            If l.StartsWith("[") Then
                sec = l.Trim("["c, "]"c)
            ElseIf i > 0 AndAlso sec.Equals("MSEE", StringComparison.OrdinalIgnoreCase) Then
                msee(l.Substring(0, i).Trim()) = l.Substring(i + 1).Trim()
            End If
        Next
        Dim ds = If(msee("ds") = "", Environment.MachineName, msee("ds")) & If(msee("instance") = "", "", "\" & msee("instance"))
        Dim cn As New SqlConnection(String.Format("Data Source={0};Initial Catalog={1};user id=sa;password={2};", UCase(ds), UCase(msee("db")), "YOUR_SA_PASSWORD"))
        cn.Open()
        Return cn
    End Function
End Class
