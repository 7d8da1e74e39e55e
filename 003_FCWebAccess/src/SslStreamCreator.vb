' Opens a TCP connection to a host on port 443, wraps it in an SslStream and authenticates as a
' client, leaving the certificate decision to subscribers of the RemoteCertificationValidation
' event. The private callback packs the certificate data into a RemoteCertificationValidationArgs,
' raises the event and returns the handler's IsAccept value, so the certificate is refused unless
' a handler sets it to True.
Imports System.Net.Sockets
Imports System.Data
Imports System.Data.OleDb
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security
Imports System.Security.Authentication

Public Class SslStreamCreator

    Public Delegate Sub RemoteCertificationValidationEventHandler(ByVal sender As Object, ByVal certificate As X509Certificate, ByVal chain As X509Chain, ByVal sslPolicyErrors As SslPolicyErrors, ByVal e As RemoteCertificationValidationArgs)

    Public Event RemoteCertificationValidation As RemoteCertificationValidationEventHandler

    Public Function CreateStream(ByVal RemoteHost As String) As SslStream

        Dim tcpClient As New TcpClient()
        Try
            tcpClient.Connect(RemoteHost, 443)
        Catch e As SocketException
            Throw
        End Try
        Dim sslCallback As New RemoteCertificateValidationCallback(AddressOf ConnectionRemoteCertificateValidationCallback)
        ' Passing True keeps the network stream open when the SslStream closes, so the failure
        ' path below must also close the TcpClient itself.
        Dim sslStream As New SslStream(tcpClient.GetStream(), True, sslCallback)

        Try
            ' RemoteHost is also the name checked against the certificate, so a mismatch shows up
            ' in SslPolicyErrors for the handler to judge; a refusal makes this call throw.
            sslStream.AuthenticateAsClient(RemoteHost)
        Catch e As Exception
            sslStream.Close()
            tcpClient.Close()
            Throw
        End Try

        Return sslStream


    End Function

    Private Function ConnectionRemoteCertificateValidationCallback(ByVal sender As Object, ByVal certificate As X509Certificate, ByVal chain As X509Chain, ByVal sslPolicyErrors As SslPolicyErrors) As Boolean

        Dim ea As New RemoteCertificationValidationArgs(certificate, chain, sslPolicyErrors)
        ' If no handler is attached, nothing changes ea, and the False default rejects the
        ' certificate.
        RaiseEvent RemoteCertificationValidation(Me, certificate, chain, sslPolicyErrors, ea)
        Return ea.IsAccept

    End Function

End Class

Public Class RemoteCertificationValidationArgs
    Inherits EventArgs
    Private _certificate As X509Certificate
    Private _chain As X509Chain
    Private _errors As SslPolicyErrors
    Private _isAccept As Boolean = False

    Public ReadOnly Property Certificate() As X509Certificate
        Get
            Return _certificate
        End Get
    End Property

    Public ReadOnly Property Chain() As X509Chain
        Get
            Return _chain
        End Get
    End Property

    Public ReadOnly Property SslPolicyErrors() As SslPolicyErrors
        Get
            Return _errors
        End Get
    End Property

    Public Property IsAccept() As Boolean
        Get
            Return _isAccept
        End Get
        Set(ByVal Value As Boolean)
            _isAccept = Value
        End Set
    End Property

    Friend Sub New(ByVal certificate As X509Certificate, ByVal chain As X509Chain, ByVal errors As SslPolicyErrors)
        _certificate = certificate
        _chain = chain
        _errors = errors
        ' Starting at False means a handler must opt in to accept a certificate.
        Me.IsAccept = False
    End Sub

End Class
