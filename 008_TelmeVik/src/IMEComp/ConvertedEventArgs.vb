' Event data carrying a string, a Boolean flag and an integer length, each fixed once by the
' constructor and readable only through properties.
Namespace IMEComp
Public Class ConvertedEventArgs
    Inherits EventArgs

    Private yomi As String
    Private bSingle As Boolean
    Private yomiLength As Integer = 0

    ''' <summary>
    ''' friLen is stored as given and is never checked against the length of f.
    ''' </summary>
    Public Sub New(ByVal f As String, ByVal singleFlag As Boolean, ByVal friLen As Integer)
        yomi = f
        bSingle = singleFlag
        yomiLength = friLen
    End Sub

    Public ReadOnly Property FuriganaString() As String
        Get
            Return yomi
        End Get
    End Property

    Public ReadOnly Property YomiLen() As Integer
        Get
            Return yomiLength
        End Get
    End Property

    Public ReadOnly Property IsSingleChar() As Boolean
        Get
            Return bSingle
        End Get
    End Property

End Class
End Namespace
