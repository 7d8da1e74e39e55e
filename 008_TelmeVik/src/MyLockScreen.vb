''' <summary>
''' Screen lock between PCs: each PC's row of M_ログインユーザー情報 ([ログイン名] = computer name, written at
''' login) holds the tab sheet it shows, so a sheet open on another logged-in PC can be refused.
''' TOP means none.
''' </summary>
Module MyLockScreen
    Private Const テーブル As String = "M_ログインユーザー情報"
    Private Const 列 As String = "表示中タブシート"

    Public Sub Update画面ロック情報(ByVal iMinorNo As en.タブシート_番号)
        Dim ado As cAdo = fc.AdoObj_Upd
        ado.GetRs_Update(テーブル)
        Do Until ado.EOF
            If ado.GetString("ログイン名") = fc.nネットワーク関係.コンピュータ名 Then
                ado.SetInt(列, iMinorNo)
                ado.Update()
                Exit Do
            End If
            ado.MoveNext()
        Loop
    End Sub

    ''' <summary>False when another PC that has not logged out shows the sheet; PC名 then names it.</summary>
    Public Function Is画面遷移可能(ByVal iMinorNo As en.タブシート_番号, ByRef PC名 As String) As Boolean
        If iMinorNo = en.タブシート_番号.TOP Then Return True
        Dim ado As cAdo = fc.AdoObj_Upd
        ado.GetRs_Update(テーブル)
        Do Until ado.EOF
            If ado.GetString("ログイン名") <> fc.nネットワーク関係.コンピュータ名 AndAlso "" = ado.GetString("ログアウト情報") _
                AndAlso ado.GetInt(列) = iMinorNo Then
                PC名 = ado.GetString("ログイン名")
                Return False
            End If
            ado.MoveNext()
        Loop
        Return True
    End Function
End Module
