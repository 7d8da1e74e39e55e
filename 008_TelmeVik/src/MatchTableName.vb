''' <summary>
''' 新旧テーブル名の対比
''' </summary>
Public Class MatchTableName
    ''' <summary>
    ''' 旧テーブル名
    ''' </summary>
    ''' <remarks>旧名称・テーブル名</remarks>
    Private OldTableName As String
    ''' <summary>
    ''' 新テーブル名
    ''' </summary>
    ''' <remarks>新名称・テーブル名</remarks>
    Private NewTableName As String

    ''' <summary>
    ''' Old name, supplied as the first constructor argument. f_Find_FromOld matches on it and
    ''' f_Find_FromNew returns it.
    ''' </summary>
    Public Property _OldTableName() As String
        Get
            Return OldTableName
        End Get
        Set(ByVal Value As String)
            OldTableName = Value
        End Set
    End Property

    ''' <summary>
    ''' New name, the second constructor argument. f_Find_FromNew matches on it and f_Find_FromOld
    ''' returns it.
    ''' </summary>
    Public Property _NewTableName() As String
        Get
            Return NewTableName
        End Get
        Set(ByVal Value As String)
            NewTableName = Value
        End Set
    End Property

    ''' <summary>
    ''' Stores both names through the setters without checks, so Nothing or empty values are kept as
    ''' given.
    ''' </summary>
    Public Sub New(ByVal iOldTableName As String, ByVal iNewTableName As String)
        _OldTableName = iOldTableName
        _NewTableName = iNewTableName
    End Sub
End Class
