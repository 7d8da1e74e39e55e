''' <summary>Column names of T_サービス計画_提供_利用者状況記録1 that the maintenance code reads by name.</summary>
Public NotInheritable Class en利用者状況記録1
    Public Const FK_計画基準 As String = "FK_計画基準"
    Public Const 計画書番号 As String = "計画書番号"
End Class
