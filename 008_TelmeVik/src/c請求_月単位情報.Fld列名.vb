' Column name of T_実績管理_月単位情報 for SQL conditions and cAdo field access (the name of the field it maps).
Partial Public Class c請求_月単位情報
    Public Shared ReadOnly Property _Fld_更新キー As String = "更新キー"
End Class
