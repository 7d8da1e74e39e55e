''' <summary>
''' For admin users, shows a home-page notice at most once per band of days, tracked by a date
''' stored in PropDB. The first call only stores today; later calls show the dialog when today and
''' the stored date fall in different bands and the program is in trial mode or FTP auto-update is
''' off, then store today again.
''' </summary>
Module mHomePage確認

#Region "バージョンアップ"

    Public Sub HomePageの確認()
        If PropRes.IsUserAdmin = False Then Exit Sub

        Dim bOK As Boolean
        Dim w As Date = PropDB.Isバージョンアップ確認メッセージ出力日付
        If isNullDate(w) Then
            PropDB.Isバージョンアップ確認メッセージ出力日付 = fc.d日付関係.当日
        Else
            bOK = False
            Dim i, j As Integer
            i = fc.d日付関係.日付D_Int(fc.d日付関係.当日)
            j = fc.d日付関係.日付D_Int(w)
            ' Bands are 25–4, 5–14 and 15–24; for example i=10 and j=20 fall in different bands
            ' and set bOK.
            If 25 <= i Or i < 5 Then
                If (5 <= j And j < 25) Then
                    bOK = True
                End If
            ElseIf (5 <= i And i < 15) Then
                If (15 <= j Or j < 5) Then
                    bOK = True
                End If
            Else
                If 15 <= i Or i < 25 Then
                    If (25 <= j Or j < 15) Then
                        bOK = True
                    End If
                End If
            End If
            If fc.Is体験版モード Or PropIni.IsFTPによる自動バージョンアップを行わない Then
                If bOK Then
                    Dim d As New dホームページのご案内
                    d.バージョン表示._My文字列 = "Ver " & fc.aシステム関係.バージョン番号_簡易()
                    If d.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        fc.aシステム関係.URLまたはMailで開く("http://www.vendor.example/jump_kyotaku.html")
                    End If
                    PropDB.Isバージョンアップ確認メッセージ出力日付 = fc.d日付関係.当日
                End If
            End If
        End If
    End Sub

#End Region

End Module
