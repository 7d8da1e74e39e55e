' Common base for request results: errors build up in a code-to-description dictionary through
' AddError, and Success is simply whether that dictionary is still empty.
Imports System.Collections.Generic
''' <summary>
''' リクエスト処理結果 送信用
''' </summary>
''' <remarks></remarks>
Public MustInherit Class FaxResultBase
    Protected Sub New()
        _errors = New Dictionary(Of String, String)()
    End Sub
    ''' <summary>
    ''' 成功したらtrue
    ''' </summary>
    Public ReadOnly Property Success as Boolean
        Get
            Return _errors.Count = 0
        End Get
    End Property

    ' エラーリスト発生したエラーコードと説明 
    Private ReadOnly _errors As Dictionary(Of String, String)
    Public ReadOnly Property Erros As Dictionary(Of String, String)
        Get
            Return _errors
        End Get
    End Property

    Friend Sub AddError(ByVal code As String, ByVal description As String)
        ' Dictionary.Add throws ArgumentException if the same code is added twice.
        _errors.Add(code, description)
    End Sub
End Class
