' Reports the machine name, network availability, ping results and the local IPv4 address.
' GetNetworkInfo must run first to look up the address and keep it in mIP before IP_Address
' reports it.
Namespace xData
    ''' <summary>Network information used through fc.nネットワーク関係; GetNetworkInfo fills it.</summary>
    Public Structure nネットワーク関係_Data
        Private mIP As String

        Public Sub GetNetworkInfo()
            ' Cleared first, so a failed lookup or a host without IPv4 gives "" rather than an
            ' older address.
            mIP = ""
            Try
                For Each a As IPAddress In Dns.GetHostAddresses(Dns.GetHostName())
                    ' Keeps only the first IPv4 address; IPv6 entries are skipped.
                    If a.AddressFamily = Sockets.AddressFamily.InterNetwork Then mIP = a.ToString : Exit For
                Next
            Catch ex As Sockets.SocketException
            End Try
        End Sub
        Public Function コンピュータ名() As String
            Return Environment.MachineName
        End Function
        ''' <summary>IPv4 address found by GetNetworkInfo.</summary>
        Public ReadOnly Property IP_Address As String
            Get
                Return If(mIP, "")
            End Get
        End Property
        Public Function Isネットワークに接続済み() As Boolean
            Return NetworkInformation.NetworkInterface.GetIsNetworkAvailable()
        End Function
        Public Function IsPing成功(ByVal host As String) As Boolean
            Try
                ' Waits at most 1000 ms. A timeout or unreachable host gives a status other than
                ' Success, so the result is False.
                Return New NetworkInformation.Ping().Send(host, 1000).Status = NetworkInformation.IPStatus.Success
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Structure
End Namespace
