''' <summary>
''' For 利用者情報_医療保険 and 請求_医療保険請求, display permission follows IsDebug_訪問看護_医療保険; other tabs are left
''' unchanged.
''' </summary>
Module mWelnolio_タブ表示権限設定

  Sub Welnolio_タブ表示権限設定(ByVal minor As en.タブシート_番号, ByRef is表示権限あり As Boolean)

    Select Case minor
      Case en.タブシート_番号.利用者情報_医療保険
        is表示権限あり = mWelnolio_PropIni.IsDebug_訪問看護_医療保険
      Case en.タブシート_番号.請求_医療保険請求
        is表示権限あり = mWelnolio_PropIni.IsDebug_訪問看護_医療保険
    End Select

  End Sub

End Module
