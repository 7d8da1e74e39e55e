' Holds print options shared between the print dialog and the rental-equipment listing.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public Class c印刷_用具貸与情報
    Inherits cデータ_基本
    Public Shared Int印刷_用具貸与_印刷順 As Integer
    Public Shared Is印刷_提供事業所毎 As Boolean
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.[GetType]
    End Function
End Class
