''' <summary>
''' Leaves is有効権限あり unchanged for every tab, as no case is listed.
''' </summary>
Module mBrivaria_タブ有効権限設定

  Sub Brivaria_タブ有効権限設定(ByVal minor As en.タブシート_番号, ByRef is有効権限あり As Boolean)

    Select Case minor

    End Select

  End Sub

End Module
