''' <summary>
''' Subclass of cデータ_基本 whose GetDataClassType override returns the instance's own runtime type.
''' </summary>
Public Class cデータ_施設系_空床管理_ダミー
    Inherits cデータ_基本

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
End Class
