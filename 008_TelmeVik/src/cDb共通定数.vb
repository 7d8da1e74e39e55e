''' <summary>Constants shared by the database-bound controls.</summary>
Public Class cDb共通定数
    ''' <summary>Service kind a staff or office combo is limited to; ｻｰﾋﾞｽ種類なし (0) lists every entry.</summary>
    Public Enum サービス種類
        ｻｰﾋﾞｽ種類なし = 0
    End Enum
End Class
