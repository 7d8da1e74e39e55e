''' <summary>
''' Holds one row of M_登録情報_保険者. LoadData finds the row by 保険者番号, doubling single quotes in the key,
''' and copies it through LoadData_Ado. When no row matches, the fields keep their earlier values
''' and mKey is unchanged.
''' </summary>
Public Class cデータ_保険者
    Dim mKey As String
    Public IsYuko As Boolean
    Public 保険者番号 As String
    Public 保険者名かな As String
    Public 保険者名 As String

    Public 更新キー As String

    Public Sub LoadData(ByVal key As String)
        Dim adoObj As cAdo
        adoObj = fc.AdoObj_Seq
        adoObj.GetRs_SelectAll("M_登録情報_保険者", String.Format("[保険者番号] = '{0}'", Replace(key, "'", "''")), "")
        If adoObj.EOF = False Then
            LoadData_Ado(adoObj)
            Me.mKey = key
        End If
    End Sub
    Public Sub LoadData_Ado(ByVal adoObj As cAdo)
        mKey = adoObj.GetString("保険者番号")
        IsYuko = adoObj.GetBoolean("有効フラグ")
        保険者番号 = adoObj.GetString("保険者番号")
        保険者名かな = adoObj.GetString("保険者名_フリガナ")
        保険者名 = adoObj.GetString("保険者名")
        更新キー = adoObj.GetString("更新キー")
    End Sub

End Class
