''' <summary>
''' Data class whose type query reports its own runtime type.
''' </summary>
Public Class cデータ_担当職員管理_ダミー
    Inherits cデータ_基本

    Public Overrides Function GetDataClassType() As Type
        ' MyBase.GetType still returns the instance's runtime type, not cデータ_基本.
        Return MyBase.GetType()
    End Function

End Class
