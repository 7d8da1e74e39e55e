''' <summary>
''' Stores string values by key in table T_バイナリ. Instances load or save one row through the base
''' class's LoadData and SaveData using the public キー and データ fields. The shared methods work
''' directly on a cAdo recordset instead. Every key filter doubles single quotes so a key cannot end
''' the quoted literal. The shared save and delete methods release the database lock afterwards if
''' one is held.
''' </summary>
Public Class cデータ_バイナリ管理
    Inherits cデータ_基本

    Public キー As String
    Public データ As String

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public Sub New()
        Me.New(Nothing, "T_バイナリ")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        Call ModifyList("キー")
        Call ModifyList("データ")
    End Sub

    Public Function Loadバイナリ(ByVal Key As String) As String
        Dim ret As String = ""
        ' The Replace turns a key such as O'k into O''k before it goes into the condition.
        Call LoadData("T_バイナリ", "[キー] ='" & Replace(Key, "'", "''") & "'", "")
        ret = データ
        Return ret
    End Function
    Public Sub Saveバイナリ(ByVal Key As String, ByVal value As String)
        Dim str As String = ""
        Call LoadData("T_バイナリ", "[キー] ='" & Replace(Key, "'", "''") & "'", "")
        str = value
        キー = Key
        データ = str
        ' An empty value is never written, so this method cannot blank or create an empty row.
        If データ <> "" Then
            SaveData(更新キー = "", "", "")
        End If
    End Sub

    Public Shared Function _SharedLoadバイナリ(ByVal ado As cAdo, ByVal iKey As String) As String
        Dim ret As String = ""
        ' An empty key returns an empty string without querying.
        If iKey = "" Then Return ""
        Call ado.GetRs_SelectAll("T_バイナリ", "[キー] ='" & Replace(iKey, "'", "''") & "'", "")
        ' If no row matches, the result stays an empty string.
        If ado.EOF = False Then
            ret = ado.GetString("データ")
        End If
        Return ret
    End Function
    Public Shared Sub _SharedSaveバイナリ(ByVal ado As cAdo, ByVal iKey As String, ByVal iValue As String)
        With ado
            If "" <> iKey Then
                ' An update recordset is opened on the key, and a new row is appended only when
                ' nothing matches, so a repeated save overwrites the existing value.
                Call .GetRs_Update("T_バイナリ", "[キー] ='" & Replace(iKey, "'", "''") & "'")
                If .EOF Then
                    Call .Append()
                End If
                Call .SetString("キー", iKey)
                Call .SetString("データ", iValue)
                Call .Update()
            End If
        End With
        ' The lock is released even when the key was empty and nothing was written.
        If cAdo.Isロック中 Then
            Call mLock.UnLockDB(ado, "", Date.MinValue)
        End If
    End Sub
    Public Shared Sub _SharedDeleteバイナリ(ByVal ado As cAdo, ByVal iKey As String, Optional ByVal isアンロックなし As Boolean = False)
        With ado
            If "" <> iKey Then
                Call .GetRs_Update("T_バイナリ", "[キー] ='" & Replace(iKey, "'", "''") & "'")
                ' A missing key is skipped without error.
                If .EOF = False Then
                    Call .Delete()
                    Call .Update()
                End If
            End If
        End With
        ' Passing True leaves any held lock in place, so the caller can keep it across further
        ' calls.
        If isアンロックなし = False Then
            If cAdo.Isロック中 Then
                Call mLock.UnLockDB(ado, "", Date.MinValue)
            End If
        End If
    End Sub

End Class
