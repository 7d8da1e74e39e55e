''' <summary>
''' The SQL Server instances on the network, in the table SqlDataSourceEnumerator.GetDataSources
''' gives (that class is not implemented under Mono): the SQL Server Resolution Protocol's
''' CLNT_BCAST_EX to UDP 1434 (to this computer alone where there is no network to broadcast on),
''' and every SVR_RESP that answers within a second.
''' </summary>
Friend Module SqlBrowser
    Friend Function GetDataSources() As DataTable
        Dim t As New DataTable
        For Each c In {"ServerName", "InstanceName", "IsClustered", "Version"}
            t.Columns.Add(c)
        Next
        Using u As New Net.Sockets.UdpClient With {.EnableBroadcast = True}
            u.Client.ReceiveTimeout = 1000
            Try
                u.Send({2}, 1, New Net.IPEndPoint(Net.IPAddress.Broadcast, 1434))
            Catch ex As Net.Sockets.SocketException
                u.Send({2}, 1, New Net.IPEndPoint(Net.IPAddress.Loopback, 1434))
            End Try
            Try
                Do
                    Dim from As Net.IPEndPoint = Nothing
                    Dim r = u.Receive(from)
                    If r.Length < 3 OrElse r(0) <> 5 Then Continue Do
                    ' One "ServerName;X;InstanceName;Y;IsClustered;No;Version;V;tcp;PORT;;" per instance.
                    For Each inst In Text.Encoding.ASCII.GetString(r, 3, r.Length - 3).Split({";;"}, StringSplitOptions.RemoveEmptyEntries)
                        Dim kv = inst.Split(";"c)
                        Dim row = t.NewRow()
                        For i = 0 To kv.Length - 2 Step 2
                            If t.Columns.Contains(kv(i)) Then row(kv(i)) = kv(i + 1)
                        Next
                        t.Rows.Add(row)
                    Next
                Loop
            Catch ex As Net.Sockets.SocketException
            End Try
        End Using
        Return t
    End Function
End Module
