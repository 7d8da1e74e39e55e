' Wraps the faximoAPIFS web service for sending, resending and querying faxes, and turns its
' result codes into Japanese text. Each of the four request methods builds a new service proxy
' carrying a timestamped process key and the stored credentials. It then makes the call while
' SecurityProtocolChanger widens the process-wide TLS setting under a shared lock. The shared
' functions are plain lookups: connection codes are zero-padded to six digits, send codes are
' matched as given, and item status codes are classified as error or not and mapped to labels.
Imports System.Net.Security
Imports System.Net
Imports System.Security.Cryptography.X509Certificates

Friend Class FaximoClient
    Private ReadOnly _userId As String, _
                     _password As String

    ''' <summary>
    ''' The credentials are kept as given and copied into a new Attestation on every request.
    ''' </summary>
    Public Sub New(userId As String, password As String)
        _userId = userId
        _password = password
    End Sub

    Shared Sub New()
        ' Runs once, before the class is first used, and sets a process-wide callback. That
        ' callback accepts a server certificate only when no SslPolicyErrors are reported, and it
        ' replaces any callback assigned elsewhere.
        ServicePointManager.ServerCertificateValidationCallback = Function(sender As Object, certificate As X509Certificate, chain As X509Chain, errors As SslPolicyErrors) errors = SslPolicyErrors.None
    End Sub
    ''' <summary>
    ''' The proxy is created before the protocol changer, so the remote call runs with TLS 1.0–1.2
    ''' enabled. The proxy is disposed after the setting is restored. Being Overridable, each
    ''' request method can be replaced in a subclass.
    ''' </summary>
    Public Overridable Function DoSendRequest(sendDataArr() As faximoAPIFS.SendData) As faximoAPIFS.FAXSendResponse
        Using service As faximoAPIFS.faximoAPIService = CreateFaximoAPIService("DoSendRequest")
            Using New SecurityProtocolChanger()
                Return service.doSendRequest(sendDataArr)
            End Using
        End Using
    End Function

    Public Overridable Function DoReSendRequest(reSendDataArr() As faximoAPIFS.ReSendData) As faximoAPIFS.FAXReSendResponse
        Using service As faximoAPIFS.faximoAPIService = CreateFaximoAPIService("DoReSendRequest")
            Using New SecurityProtocolChanger()
                Return service.doReSendRequest(reSendDataArr)
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Changes ServicePointManager.SecurityProtocol for the duration of a Using block and restores
    ''' it afterwards. The shared lock keeps concurrent calls from overwriting each other's saved
    ''' value.
    ''' </summary>
    Private Class SecurityProtocolChanger
        Implements IDisposable

        Private Shared ReadOnly _protocolLock As New Object()

        Private ReadOnly _originalType As SecurityProtocolType

        Public Sub New()
            ' The lock is taken before the current setting is read and is held until Dispose.
            ' Because Monitor.Exit must run on the owning thread, the changer has to be disposed
            ' on the thread that created it, as the Using blocks ensure.
            System.Threading.Monitor.Enter(_protocolLock)
            _originalType = ServicePointManager.SecurityProtocol
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12 Or SecurityProtocolType.Tls11 Or SecurityProtocolType.Tls
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Restoring the setting before releasing the lock means the next caller saves the true
            ' original value and not the widened one.
            ServicePointManager.SecurityProtocol = _originalType
            System.Threading.Monitor.Exit(_protocolLock)
        End Sub
    End Class

    Public Overridable Function GetSendList(request As faximoAPIFS.FAXSendListRequest) As faximoAPIFS.FAXSendListResponse
        Using service As faximoAPIFS.faximoAPIService = CreateFaximoAPIService("GetSendList")
            Using New SecurityProtocolChanger()
                Return service.getSendList(request)
            End Using
        End Using
    End Function

    Public Overridable Function GetSendDetail(indexes() As faximoAPIFS.IdxList) As faximoAPIFS.FAXSendDetailResponse
        Using service As faximoAPIFS.faximoAPIService = CreateFaximoAPIService("GetSendDetail")
            Using New SecurityProtocolChanger()
                Return service.getSendDetail(indexes)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Every proxy gets a process key named after the calling method, plus the credentials stored
    ''' in this instance.
    ''' </summary>
    Private Function CreateFaximoAPIService(processName As String) As faximoAPIFS.faximoAPIService
        Dim service As New faximoAPIFS.faximoAPIService()
        service.processkey = CreateProcessKey(processName)
        service.AttestationValue = CreateAttestation()
        Return service
    End Function

    Private Shared Function CreateProcessKey(processName As String) As faximoAPIFS.procstr
        Dim p As New faximoAPIFS.procstr()
        ' Local time formatted to four fractional-second digits, so "GetSendList" becomes
        ' "GetSendList." followed by 18 digits. Two calls within the same ten-thousandth of a
        ' second get equal keys.
        p.Text = New String() {String.Format("{0}.{1:yyyyMMddHHmmssffff}", processName, Date.Now)}
        Return p
    End Function

    Private Function CreateAttestation() As faximoAPIFS.Attestation
        Dim att As New faximoAPIFS.Attestation()
        att.userid = _userId
        att.password = _password
        Return att
    End Function

    ''' <summary>
    ''' 明細情報を保持する期間
    ''' </summary>
    Public Shared ReadOnly DetailSaveSpan As TimeSpan = TimeSpan.FromDays(11)

    ''' <summary>
    ''' 接続時の応答コードからエラーテキストを返す
    ''' </summary>
    ''' <param name="connectionResult">接続時の応答コード</param>
    Public Shared Function GetConnectionErrorDescription(connectionResult As String) As String
        ' Short codes are left-padded with zeros, so "0" or an empty string becomes "000000" and
        ' yields Nothing, meaning no error. A Nothing argument throws here.
        If (connectionResult.PadLeft(6, "0"c) = "000000") Then
            Return Nothing
        End If
        ' For example, "1001" pads to "001001" and maps to the authentication message. Codes
        ' longer than six characters are compared unchanged.
        Dim errCd As String = connectionResult.PadLeft(6, "0"c)
        Select Case errCd
            Case "001001"
                Return "認証情報が不正です。"
            Case "001100"
                Return "フォーマットが不正です。"
            Case "009999"
                Return "想定外のエラーが発生しました。"
            Case "012001" '検索機能
                Return "検索条件が不正です。（絞り込み条件が足りません）"
            Case "012002" '検索機能
                Return "検索条件が不正です。（指定期間が不正です）"
            Case "012003" '検索機能
                Return "検索件数が多すぎます。"
            Case "013001" '検索機能（明細番号一覧）
                Return "指定件数が多すぎます。"
            Case "021001" '送信
                Return "依頼件数が多すぎます。"
            Case "021002" '送信
                Return "送信先FAX番号に同一番号が指定されています。"
            Case "021003" '送信
                Return "送信先FAX番号に数値項目以外が入力されています。"
            Case "021004" '送信
                Return "送信先FAX番号の桁数がオーバーしています。"
            Case "021005" '送信
                Return "ユーザーキーの桁数がオーバーしています。"
            Case "021006" '送信
                Return "TSIの桁数がオーバーしています。"
            Case "021007" '送信
                Return "ヘッダー情報の桁数がオーバーしています。"
            Case "021008" '送信
                Return "メールアドレスの桁数がオーバーしています。"
            Case "021009" '送信
                Return "件名の桁数がオーバーしています。"
            Case "021010" '送信
                Return "本文の桁数がオーバーしています。"
            Case "022001" '再送
                Return "検索条件が不正です。（絞り込み条件が不足しています）"
            Case "022002" '再送
                Return "検索条件が不正です。（指定期間が不正です）"
            Case "022003" '再送
                Return "検索件数が多すぎます。"
            Case "023001" '再送（検索結果より）
                Return "指定件数が多すぎます。"
            Case "024001" '再送（明細番号より）
                Return "依頼件数が多すぎます。"
            Case "024002" '再送（明細番号より）
                Return "再送不可の明細番号です。"
            Case "024003" '再送（明細番号より）
                Return "明細番号が不正です。"
            Case "024004" '再送（明細番号より）
                Return "送信先FAX番号に数値項目以外が入力されています。"
            Case "024005" '再送（明細番号より）
                Return "送信先FAX番号の桁数がオーバーしています。"
            ' Any other non-zero code gets a generic message, so this function returns Nothing
            ' only for zero.
            Case Else
                Return "未定義のエラーが発生しました。"
        End Select
    End Function

    ''' <summary>
    ''' 送信時の応答コードからエラーテキストを返す
    ''' </summary>
    ''' <param name="sendResult"></param>
    Public Shared Function GetSendErrorDescription(sendResult As String) As String
        ' Unlike connection codes, these are matched exactly as given without padding. Every code
        ' other than these two returns Nothing.
        Select Case sendResult
            Case "30012"
                Return "応答なし"
            Case "40014"
                Return "FAX機以外"
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' 結果の項目の応答コードがエラー相当であれば真
    ''' </summary>
    ''' <param name="statusCode"></param>
    Public Shared Function ResultStatusIsError(statusCode As String) As Boolean
        ' Only "0", "5", "9105" and "9208" count as non-error. Any other value, including Nothing
        ' or an unlisted code, is treated as an error.
        Select Case statusCode
            Case "0" '処理中   (処理中でエラー相当、受信一覧に表示されない)
                Return False
            Case "5", "9105", "9208" '正常終了（受信）, 正常終了（再送成功）, 正常終了（早期再送成功）    (正常終了で非エラー)
                Return False
            Case Else
                Return True
        End Select
    End Function

    ''' <summary>
    ''' 結果の項目の応答コードからテキストを返す
    ''' </summary>
    ''' <param name="statusCode"></param>
    Public Shared Function GetResultStatusText(statusCode As String) As String
        ' The first block returns for the in-progress and success codes, so the second block sees
        ' only the remaining codes.
        Select Case statusCode
            Case "0" '処理中   (処理中でエラー相当、受信一覧に表示されない)
                Return "処理中"

            Case "5", "9105", "9208" '正常終了（受信）, 正常終了（再送成功）, 正常終了（早期再送成功）    (正常終了で非エラー)
                Return "正常終了"

        End Select
        Select Case statusCode
            Case "9001" 'サービス利用停止中
                Return "サービス利用停止中"

            Case "10000" '想定外コード    (　想定外コードでエラー相当、受信一覧に表示されない)
                Return "想定外コード"

            Case "9102" '受信エラー
                Return "受信エラー"

            Case "9103" '結果メール送信失敗
                Return "結果メール送信失敗"

            Case "9104" '一度の受信限度枚数超過
                Return "一度の受信限度枚数超過"

            Case "9106" '月間の受信限度枚数超過
                Return "月間の受信限度枚数超過"

            Case "9202" '送信エラー
                Return "送信エラー"

            Case "9203" '未登録ユーザ
                Return "未登録ユーザ"

            Case "9204" '添付ファイル対象外
                Return "添付ファイル対象外"

            Case "9205" '送信可能FAX番号リスト対象外
                Return "送信可能FAX番号リスト対象外"

            Case "9206" '送信禁止FAX番号リスト対象
                Return "送信禁止FAX番号リスト対象"

            Case "9207" '一度の送信限度枚数超過
                Return "一度の送信限度枚数超過"

            Case "9209" '月間の送信限度枚数超過
                Return "月間の送信限度枚数超過"

            Case "9212" '送信対象なし
                Return "送信対象なし"

            Case "9214" 'モバイル異常（添付ファイル保存異常など）
                Return "メッセージ保存失敗"

            ' Codes that ResultStatusIsError treats as errors but that are not listed here, such
            ' as "9101", get Nothing and no label.
            Case Else '詳細不明
                Return Nothing
        End Select
    End Function
End Class
