''' <summary>
''' Holds the detail rows of one functional training plan, reads them from the table and writes or
''' deletes them row by row. LoadData makes one item per record returned by SelectAll for the given
''' condition and sort. SaveData copies the list's four header values onto every item, then finds
''' each row by its GUID update key: it updates the row if found and appends it if not. DeleteData
''' finds rows by the same key. An item whose key is empty has never been saved; SaveData gives it a
''' primary key and a new GUID, and DeleteData skips it.
''' </summary>
Public Class Listデータ_提供サービス計画_機能訓練計画02_詳細
    Inherits List(Of cデータ_提供サービス計画_機能訓練計画02_詳細)

#Region " プロパティ "
    Public Property FK_利用者 As String
    Public Property 利用者_氏名 As String
    Public Property FK_機能訓練計画書_基本 As Integer
    Public Property FK_計画基準 As Integer

#End Region

#Region " データデータ操作 "

    ''' <summary>
    ''' 読み込み
    ''' </summary>
    ''' <param name="adoobj"></param>
    ''' <param name="arg検索条件"></param>
    ''' <param name="argソート条件"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function LoadData(ByVal adoobj As cAdo,
                             ByVal arg検索条件 As String,
                             ByVal argソート条件 As String) As Boolean
        ' The list is not cleared first, so each record is appended after any items already held
        ' and a second call duplicates them.
        For Each ado As cAdo In New SelectAll(cデータ_提供サービス計画_機能訓練計画02_詳細.TBL_NAME,
                                              arg検索条件,
                                              argソート条件,
                                              Nothing)
            Dim cls機能訓練計画02_詳細 As New cデータ_提供サービス計画_機能訓練計画02_詳細
            ado.Load_1レコード(cls機能訓練計画02_詳細, cls機能訓練計画02_詳細.GetType.GetFields())
            Me.Add(cls機能訓練計画02_詳細)
        Next
        ' Returns True whenever the loop finishes.
        Return True
    End Function

    ''' <summary>
    ''' データを保存する
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SaveData(ByVal adoObj As cAdo) As Boolean

        ' The header values always overwrite each item's own values, so every saved row carries
        ' the parent list's user and plan keys.
        For Each cls As cデータ_提供サービス計画_機能訓練計画02_詳細 In Me
            cls.FK_利用者 = Me.FK_利用者
            cls.利用者_氏名 = Me.利用者_氏名
            cls.FK_機能訓練計画書_基本 = Me.FK_機能訓練計画書_基本
            cls.FK_計画基準 = Me.FK_計画基準

            '-----------------------------------
            If cls.更新キー = "" Then
                '新規に付与
                cls.PK_機能訓練計画書_詳細 = cデータ_提供サービス計画_機能訓練計画02_詳細.get_max_PK_機能訓練計画書_詳細(adoObj)
                ' The primary key comes from get_max_PK_機能訓練計画書_詳細. The new GUID is what later
                ' saves and DeleteData use to find this row.
                cls.更新キー = Guid.NewGuid.ToString
            End If

            ' Single quotes are doubled so the key stays inside the SQL literal, e.g. a'b becomes
            ' a''b.
            adoObj.GetRs_Update(cデータ_提供サービス計画_機能訓練計画02_詳細.TBL_NAME, String.Format("更新キー = '{0}'", cls.更新キー.Replace("'", "''")))
            ' EOF means no row has this key, so a new record is appended. Otherwise the found row
            ' is overwritten with the item's fields.
            If adoObj.EOF Then
                adoObj.Append()
            End If
            adoObj.Save_1レコード(cls, cls.GetType.GetFields)
        Next
        Return True
    End Function

    ''' <summary>
    ''' データを削除する.
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteData(ByVal adoObj As cAdo) As Boolean
        ' Items with an empty key and keys that no row matches are both skipped, so deleting
        ' unsaved or already removed items does nothing.
        For Each cls As cデータ_提供サービス計画_機能訓練計画02_詳細 In Me
            If cls.更新キー = "" Then
                Continue For
            End If
            adoObj.GetRs_Update(cデータ_提供サービス計画_機能訓練計画02_詳細.TBL_NAME, String.Format("更新キー = '{0}'", cls.更新キー.Replace("'", "''")))
            If adoObj.EOF Then
                Continue For
            End If
            cls.DeleteData_Ado(adoObj)
        Next
        Return True
    End Function

#End Region

End Class
