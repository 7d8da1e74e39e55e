' Result of a send or resend: FaximoProvider appends each accepted send key through AddSendKey and
' sets AcceptedAt from the first response item, while errors come from the base class.
Imports System.Collections.Generic
''' <summary>
''' 送信用リクエスト処理結果
''' </summary>
''' <remarks></remarks>
Public Class FaxSendResult
    Inherits FaxResultBase
    Public Sub New()
        _sendKeys = New List(Of String)()
    End Sub
    ''' <summary>
    ''' 送信一意キー
    ''' </summary>
    ''' <remarks></remarks>
    Private ReadOnly _sendKeys As List(Of String)

    Public ReadOnly Property SendKeys As String()
        Get
            ' Returns a copy, so callers cannot change the stored keys.
            Return _sendKeys.ToArray()
        End Get
    End Property

    ''' <summary>
    ''' 受付日時
    ''' </summary>
    ''' <remarks></remarks>
    Private _acceptedAt As Date
    Public Property AcceptedAt() As Date
        Get
            Return _acceptedAt
        End Get
        Friend Set(ByVal value As Date)
            _acceptedAt = value
        End Set
    End Property

    Friend Sub AddSendKey(ByVal key As String)
        _sendKeys.Add(key)
    End Sub
End Class
