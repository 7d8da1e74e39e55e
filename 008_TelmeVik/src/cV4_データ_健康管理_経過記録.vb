' Saves progress records through the base class, then writes "居住" as サービス名称.
#Region "データ_健康管理_経過記録"

Public Class cV4_データ_健康管理_経過記録
    Inherits cデータ_提供_経過記録

    Public Overrides Sub InvokeSaveInf(ByRef adoobj As cAdo, ByVal DataS As c記録系_基本)
        MyBase.InvokeSaveInf(adoobj, DataS)
        adoobj.SetString("サービス名称", "居住")
    End Sub
End Class
#End Region
