''' <summary>
''' Placeholder data class that reports its own runtime type.
''' </summary>
Public Class cデータ_付帯サービス_ダミー
   Inherits cデータ_基本


   Public Overrides Function GetDataClassType() As System.Type
       Return Me.GetType
   End Function
End Class
