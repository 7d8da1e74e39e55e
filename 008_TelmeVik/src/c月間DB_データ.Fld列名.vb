' Column names of T_実績管理_居宅_月間 for SQL conditions and cAdo field access; each is the name of the field it maps.
Partial Public Class c月間DB_データ
    Public Shared ReadOnly Property _Fld_更新キー As String = "更新キー"
    Public Shared ReadOnly Property _Fld_FK_利用者 As String = "FK_利用者"
    Public Shared ReadOnly Property _Fld_FK_サービス事業所 As String = "FK_サービス事業所"
    Public Shared ReadOnly Property _Fld_対象_サービス種類 As String = "対象_サービス種類"
    Public Shared ReadOnly Property _Fld_対象_サービスコード As String = "対象_サービスコード"
    Public Shared ReadOnly Property _Fld_対象_サービスコード名称 As String = "対象_サービスコード名称"

    ''' <summary>
    ''' Qualification of the second visitor of a 13/63 visit, carried over from the weekly row by
    ''' Do週月展開. No column holds it and nothing else reads it yet, so it lives only in memory.
    ''' </summary>
    Public Property 対象_13_資格者区分2 As String
End Class
