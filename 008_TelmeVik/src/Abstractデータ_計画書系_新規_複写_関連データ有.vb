''' <summary>
''' Saves and deletes a plan-type record together with its related records. On a new save,
''' SaveData_Lock直後 fills the related list in one of two ways: it loads the records of an existing
''' plan when copying and clears their 更新キー, or it asks the subclass to create fresh instances.
''' SaveData_Ado then saves this record first and inserts each related record after handing it the
''' saved parent. DeleteData_Ado deletes this record and then each related record that
''' Load関連データリストAt削除時 returns. Both paths refresh the client's management information after the
''' related rows are written.
''' </summary>
Public MustInherit Class Abstractデータ_計画書系_新規_複写_関連データ有
    Inherits TelmeVik.cデータ_基本

    ''' <summary>
    ''' Only SaveData_Lock直後 fills this list, on a new save. SaveData_Ado with isNew reads it, so
    ''' the lock step must run first within the same save.
    ''' </summary>
    Private List新規作成時関連データ As List(Of TelmeVik.cデータ_基本)

    Public MustOverride Sub Create関連データリストインスタンス( _
            ByVal argList As System.Collections.Generic.List(Of cデータ_基本))

    Public MustOverride Function Load関連データリストAt複写時( _
            ByVal argList As System.Collections.Generic.List(Of cデータ_基本), _
            ByVal adoObj As cAdo _
        ) As Boolean
    Public MustOverride Function Load関連データリストAt削除時( _
            ByVal argList As System.Collections.Generic.List(Of cデータ_基本), _
            ByVal adoObj As cAdo _
        ) As Boolean

    Public MustOverride Function 新規作成時の処理AtSaveDataLocked( _
            ByVal adoObj As cAdo _
        ) As Boolean

    Public Sub New( _
                ByVal itemList As List(Of TelmeVik.cItemData), _
                ByVal tblName As String _
            )
        MyBase.New(itemList, tblName)

    End Sub

    ''' <summary>
    ''' A caller sets this before saving a copy, which chooses loading from the source plan over
    ''' creating new instances.
    ''' </summary>
    Public Property IsRunning複写処理() As Boolean = False

    Public Overrides Function SaveData_Lock直後( _
            ByVal adoObj As TelmeVik.cAdo, _
            ByVal isNew As Boolean _
        ) As Boolean

        If isNew Then
            Me.List新規作成時関連データ = _
                New List(Of cデータ_基本)

            If Me.IsRunning複写処理 Then
                If Me.Load関連データリストAt複写時(Me.List新規作成時関連データ, adoObj) = False Then
                    Return False
                End If

                ' Clearing 更新キー makes each copied row insert as a new row instead of carrying over
                ' the source row's key.
                For Each xData As cデータ_基本 In Me.List新規作成時関連データ
                    xData.更新キー = ""
                Next

            Else
                Me.Create関連データリストインスタンス(Me.List新規作成時関連データ)
            End If

            ' This runs after both the copy path and the create path. A False result stops the
            ' save before any row is written.
            If Me.新規作成時の処理AtSaveDataLocked(adoObj) = False Then
                Return False
            End If
        End If


        Return True
    End Function

    ''' <summary>
    ''' Runs one query and builds one T for each row it returns. An empty result returns True and
    ''' leaves argList unchanged. The first failed load returns False, but rows already added stay
    ''' in argList.
    ''' </summary>
    Public Function Add関連データToリスト(Of T As New) _
            (ByVal argList As List(Of cデータ_基本), _
            ByVal argTableName As String, _
                    ByVal argSQL検索条件 As String, _
                    ByVal argSQLソート As String, _
                    ByVal adoObj As cAdo _
                ) As Boolean

        '検索する
        Dim selObj As New SelectAll(argTableName, argSQL検索条件, argSQLソート, adoObj)

        '検索した分だけループするでーた生成

        For Each dataAdoObj As cAdo In selObj
            ' CObj is needed because T is constrained only by New. A T that does not derive from
            ' cデータ_基本 throws InvalidCastException here.
            Dim data As cデータ_基本 = _
                DirectCast(CObj(Activator.CreateInstance(Of T)()), cデータ_基本)

            data.SQL_TblName = argTableName
            data.SQL_Find = argSQL検索条件
            If dataAdoObj.Load_1レコード( _
                    data, _
                    data.GetType.GetFields) = False Then

                Return False
            End If

            argList.Add(data)

        Next

        Return True

    End Function

    Public Overrides Function SaveData_Ado( _
            ByVal adoObj As cAdo, _
            ByVal isNew As Boolean _
        ) As Boolean

        'まずは基本的な保存を行う
        SaveData_Ado = MyBase.SaveData_Ado(adoObj, isNew)
        Me.OutPutDebugPrint("新規", SaveData_Ado, Me.GetType.FullName, Me.SQL_TblName, Me.SQL_Find)
        If SaveData_Ado = False Then
            Return False
        End If

        If isNew Then
            For Each data As cデータ_基本 In Me.List新規作成時関連データ

                ' Every related record must implement this interface or the cast throws. It
                ' receives the parent only after the parent has been saved.
                DirectCast(data, Iデータ_計画書系_新規_複写_関連データ有).SetParamaterTo関連データAt新規作成時(Me)

                ' Before each insert, an update recordset is opened on the related table, filtered
                ' to rows whose 更新キー is null.
                adoObj.GetRs_Update(data.SQL_TblName, "[更新キー] Is Null")

                If adoObj.Insert_1レコード(data) Then
                    Me.OutPutDebugPrint("新規", True, _
                            data.GetType.FullName, data.SQL_TblName, data.SQL_Find)
                Else
                    Me.OutPutDebugPrint("新規", False, _
                            data.GetType.FullName, data.SQL_TblName, data.SQL_Find)
                    Return False
                End If

            Next

        End If

        ' The function's return value was already set from the base save, so when control reaches
        ' here it returns True.
        mCashManager.Update管理情報_利用者基本(adoObj, _
            mFirstCare_共通情報.Selected利用者Key, False)

    End Function
    Private Sub OutPutDebugPrint( _
            ByVal Input As String, _
            ByVal IsOK As Boolean, _
            ByVal classname As String, _
            ByVal dbname As String, _
            ByVal sqlfind As String)

        Dim joInputStatus As String = ""
        If IsOK Then
            joInputStatus = "成功"
        Else
            joInputStatus = "失敗"
        End If

        Debug.Print( _
            String.Format( _
                "★計画書系DB登録★{0}{1}:{2} {3} {4}", _
                Input, _
                joInputStatus, _
                classname, _
                dbname, _
                sqlfind))

    End Sub
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean

        DeleteData_Ado = MyBase.DeleteData_Ado(adoObj)

        Me.OutPutDebugPrint("新規", DeleteData_Ado, Me.GetType.FullName, Me.SQL_TblName, Me.SQL_Find)
        If DeleteData_Ado = False Then
            Return False
        End If

        Dim listF As New List(Of cデータ_基本)
        If Me.Load関連データリストAt削除時(listF, adoObj) = False Then

            Return False
        Else

            For Each data As cデータ_基本 In listF
                ' The recordset is positioned on each related row by that row's own SQL_Find
                ' before the row is deleted.
                adoObj.GetRs_Update(data.SQL_TblName, data.SQL_Find)
                If data.DeleteData_Ado(adoObj) Then
                    Me.OutPutDebugPrint("削除", True, data.GetType.FullName, data.SQL_TblName, data.SQL_Find)
                Else
                    Me.OutPutDebugPrint("削除", False, data.GetType.FullName, data.SQL_TblName, data.SQL_Find)
                    Return False
                End If
            Next

            mCashManager.Update管理情報_利用者基本(adoObj, _
                mFirstCare_共通情報.Selected利用者Key, False)


            ' The related rows are removed only after this record is deleted, and the base result
            ' is returned, which is True at this point.
            Return DeleteData_Ado
        End If

    End Function

End Class
