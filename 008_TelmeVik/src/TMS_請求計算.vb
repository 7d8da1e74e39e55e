''' <summary>
''' Declares an empty class with no members, fields or behavior.
''' </summary>
Public Class TMS_請求計算

End Class
