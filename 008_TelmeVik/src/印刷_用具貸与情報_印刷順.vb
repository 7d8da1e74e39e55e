''' <summary>
''' 印刷_用具貸与情報_印刷順
''' </summary>
''' <remarks></remarks>
Public Enum 印刷_用具貸与情報_印刷順
    商品名順
    商品コード順
    種類順
End Enum
