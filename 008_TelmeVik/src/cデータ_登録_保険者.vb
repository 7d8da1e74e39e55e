''' <summary>
''' Holds one insurer master record: its number, kana reading, name, valid flag, notes, and six
''' numbered contact slots, each with department, contact person, TEL, FAX and comment. Loading,
''' saving and deleting are done by the base class through a cAdo object. After a save or delete
''' succeeds, the insurer information held by mCashManager is updated so that lookups elsewhere see
''' the change. The parameterless constructor takes its table name from the screen's DB_TBL_NAME, so
''' the record and the screen always read and write the same table.
''' </summary>
Public Class cデータ_登録_保険者
    Inherits cデータ_基本
    Public 保険者番号 As String
    Public 保険者名_フリガナ As String
    Public 保険者名 As String
    Public 有効フラグ As Boolean
    Public 備考 As String

    Public 部署名1 As String
    Public 担当者名1 As String
    Public TEL1 As String
    Public FAX1 As String
    Public コメント1 As String

    Public 部署名2 As String
    Public 担当者名2 As String
    Public TEL2 As String
    Public FAX2 As String
    Public コメント2 As String

    Public 部署名3 As String
    Public 担当者名3 As String
    Public TEL3 As String
    Public FAX3 As String
    Public コメント3 As String

    Public 部署名4 As String
    Public 担当者名4 As String
    Public TEL4 As String
    Public FAX4 As String
    Public コメント4 As String

    Public 部署名5 As String
    Public 担当者名5 As String
    Public TEL5 As String
    Public FAX5 As String
    Public コメント5 As String

    Public 部署名6 As String
    Public 担当者名6 As String
    Public TEL6 As String
    Public FAX6 As String
    Public コメント6 As String


    ''' <summary>
    ''' Returns the runtime type of the instance, so a subclass would report its own type rather
    ''' than this class.
    ''' </summary>
    Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Sub New()
        ' Passes no control list, so the field-to-control mapping is skipped and only the table
        ' name is set.
        Me.New(Nothing, c登録_保険者画面.DB_TBL_NAME)
    End Sub
    Sub New(ByVal itemList As List(Of cItemData), _
            ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ' The screen has no box for it: a new insurer is written valid (ClearData).
        If itemList IsNot Nothing Then ModifyList("有効フラグ")
    End Sub
    'オーバーライドしたら必ず記述すること
    '-----------------------------------------------------------------------
    Overrides Sub ClearData()
        ' The base reset runs first, so the True set after it is the value a cleared or new record
        ' holds.
        MyBase.ClearData()
        '-------------------------
        有効フラグ = True
    End Sub

    ''' <summary>
    ''' Adds nothing to the base load; its result is returned unchanged.
    ''' </summary>
    Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        Dim r As Boolean
        r = MyBase.LoadData_Ado(adoObj)
        'この後はrs---は使用禁止
        '-----------------------
        Return r
    End Function

    Overrides Function Is保存時に新規追加確認必要( _
                    ByRef oMsgInf As String) As Boolean
        ' Always reports that saving a new insurer needs no add confirmation.
        Return False
    End Function

    Overrides Function SaveData_Ado(ByVal adoObj As cAdo, _
                                    ByVal isNew As Boolean) As Boolean
        ' Both branches are empty, so new records and updates take the same save path.
        If isNew Then
            '新規追加の場合
        Else
            '更新の場合                
        End If
        'こまめに結果をチェックする
        '--------------------------
        SaveData_Ado = MyBase.SaveData_Ado(adoObj, isNew)
        ' If the base save fails, the function exits still False and the cache update below is
        ' skipped.
        If SaveData_Ado = False Then
            Exit Function
        End If
        '保存ができている場合ここで固有な解析
        '-----------------------------------
        Call mCashManager.Update管理情報_保険者情報(adoObj)
        'ここまで来ていれば保存成功
        Return True
    End Function

    Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        'こまめに呼び出し結果をチェックし失敗だった場合にExit Functionすること
        '------------------------------------------------------------------
        DeleteData_Ado = MyBase.DeleteData_Ado(adoObj)
        ' If the base delete fails, the function exits still False, so the cache is only updated
        ' after a real delete.
        If DeleteData_Ado = False Then
            Exit Function
        End If
        '削除ができている場合ここで固有な解析
        '-----------------------------------
        Call mCashManager.Update管理情報_保険者情報(adoObj)
        'ここまで来ていれば削除成功
        Return True
    End Function

End Class
