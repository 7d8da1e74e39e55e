''' <summary>
''' Sets is表示権限あり to False for 日常業務_リスク改善管理 only; other tabs are unchanged.
''' </summary>
Module mBrivaria_タブ表示権限設定

  Sub Brivaria_タブ表示権限設定(ByVal minor As en.タブシート_番号, ByRef is表示権限あり As Boolean)

    Select Case minor
      Case en.タブシート_番号.日常業務_リスク改善管理
        is表示権限あり = False

    End Select

  End Sub

End Module
