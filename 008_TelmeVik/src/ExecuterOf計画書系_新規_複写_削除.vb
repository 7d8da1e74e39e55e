''' <summary>
''' Saves and deletes the related records of a target data object that must implement
''' ITargetExecuterOf計画書系_新規_複写_削除. For a new record, SaveData_Lock直後 fills List新規作成時関連データ in one of
''' two ways: from the target's own creation list, or, when IsRunning複写処理 is set, by reading
''' database rows for each template the target supplies. SaveData_Ado then inserts that list, so it
''' must run after SaveData_Lock直後 on the same instance with isNew True. DeleteData_Ado removes each
''' record the target lists for deletion. Both database methods end by calling
''' mCashManager.Update管理情報_利用者基本 for the selected user.
''' </summary>
Public Class ExecuterOf計画書系_新規_複写_削除
    Public List新規作成時関連データ As List(Of cデータ_基本)
    Dim targetData As cデータ_基本 '計画書まとめのと推測

    ''' <summary>
    ''' Uses CType, so targetData must implement the interface; otherwise every access throws
    ''' InvalidCastException.
    ''' </summary>
    Private ReadOnly Property targetInterface() As ITargetExecuterOf計画書系_新規_複写_削除
        Get
            Return CType(targetData, ITargetExecuterOf計画書系_新規_複写_削除)
        End Get
    End Property

    Sub New(ByVal argTargetData As cデータ_基本)
        targetData = argTargetData
        ' The flag is reset only when the interface is present, so construction itself never fails
        ' on other data; whoever sets IsRunning複写処理 afterwards chooses the branch taken in
        ' SaveData_Lock直後.
        If TypeOf targetData Is ITargetExecuterOf計画書系_新規_複写_削除 Then
            CType(targetData, ITargetExecuterOf計画書系_新規_複写_削除).IsRunning複写処理 = False
        End If
    End Sub
    Public Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            ' A fresh list is made on each new save, dropping earlier entries; when isNew is False
            ' the list is left as it was, possibly Nothing.
            List新規作成時関連データ = New List(Of cデータ_基本)
            If targetInterface.IsRunning複写処理 Then
                ' These instances act only as templates whose SQL_TblName and SQL_Find say where
                ' to read; the records read through them are what get saved.
                Dim tempList複写対象データインスタンス = New List(Of cデータ_基本)
                'LOADを行わず、複写対象がコピーのデータを作成、画面表示は行わない
                targetInterface.Create複写作成時_関連データリストインスタンス(tempList複写対象データインスタンス, adoObj)
                'ココで、複写元に関連するデータをADOから読み出す
                If Not Add複写対象データTo関連データリスト(adoObj, tempList複写対象データインスタンス) Then
                    Return False
                End If
            Else
                'LOADを行わず、ロック済みのデータを作成、画面表示は行わない
                targetInterface.Create新規作成時_関連データリストインスタンス(List新規作成時関連データ, adoObj)
            End If
            ' Runs after either branch has filled the list; a False result shows the target's
            ' ToString in a message box and fails the save.
            If targetInterface.新規作成時の処理AtSaveDataLocked(adoObj) = False Then
                MsgBox(String.Format("新規作成時の処理に失敗:{0}", targetInterface.ToString))
                Return False
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' For each template, every row from SelectAll on its table and filter becomes a new instance
    ''' with its fields loaded and 更新キー emptied. For example, two templates matching 3 and 2 rows
    ''' add 5 records. The method returns False at the first row that fails to load, and rows
    ''' already added stay in the list. Each template must implement Iデータ_計画書系_新規_複写_関連データ有 or the
    ''' cast throws.
    ''' </summary>
    Private Function Add複写対象データTo関連データリスト(ByVal adoObj As cAdo, ByVal tempList複写対象データインスタンス As List(Of cデータ_基本)) As Boolean
        For Each itemData As cデータ_基本 In tempList複写対象データインスタンス
            For Each ado As cAdo In New SelectAll(itemData.SQL_TblName, itemData.SQL_Find, "", adoObj)
                'データのインスタンスは複写元と同じクラス継承である
                Dim tempdata As cデータ_基本 = CType(itemData, Iデータ_計画書系_新規_複写_関連データ有).Createデータインスタンス()
                tempdata.SQL_TblName = itemData.SQL_TblName
                tempdata.SQL_Find = itemData.SQL_Find

                '複写元の内容からデータを読み込む
                If ado.Load_1レコード(tempdata, tempdata.GetType.GetFields) = False Then
                    Return False
                End If
                '複写は画面展開もセーブすると新規データとなる
                tempdata.更新キー = ""
                List新規作成時関連データ.Add(tempdata)
            Next
        Next
        Return True
    End Function

    Public Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            ' Each record first receives the target through SetParamaterTo関連データAt新規作成時 and is then
            ' inserted. The loop stops with False at the first failed insert, and records inserted
            ' before it remain.
            For Each dataitem As cデータ_基本 In List新規作成時関連データ
                CType(dataitem, Iデータ_計画書系_新規_複写_関連データ有).SetParamaterTo関連データAt新規作成時(targetData)

                '主軸データは画面破棄しても利用できる
                'targetData.是正措置の場合は画面に乗らない
                adoObj.GetRs_Update(dataitem.SQL_TblName, "[更新キー] Is Null")

                '2020 旧バージョンとの切り返し処置のため、更新キーIS Nullとする
                'LOCKのみでADODATAが存在しない場合があるため
                '後で更新キーは入る
                If adoObj.Insert_1レコード(dataitem) Then
                    OutPutDebugPrint("新規", True, dataitem.GetType.FullName, dataitem.SQL_TblName, dataitem.SQL_Find)
                Else
                    OutPutDebugPrint("新規", False, dataitem.GetType.FullName, dataitem.SQL_TblName, dataitem.SQL_Find)
                    Return False
                End If
            Next

        End If
        '2008/03/21　追加
        mCashManager.Update管理情報_利用者基本(adoObj, mFirstCare_共通情報.Selected利用者Key, False)
        Return True
    End Function
    ''' <summary>
    ''' Writes one line marked 成功 or 失敗; Debug.Print output appears only in DEBUG builds.
    ''' </summary>
    Private Sub OutPutDebugPrint(ByVal Input As String, ByVal IsOK As Boolean, _
        ByVal classname As String, ByVal dbname As String, ByVal sqlfind As String)
        Dim result = ""
        If IsOK Then
            result = "成功"
        Else
            result = "失敗"
        End If
        Debug.Print(String.Format("★計画書系DB登録★{0}{1}:{2} {3} {4}", Input, result, classname, dbname, sqlfind))
    End Sub
    Public Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        Dim List_DB削除対象データ As List(Of cデータ_基本) = New List(Of cデータ_基本)
        ' The target fills the list, and each entry's SQL_TblName and SQL_Find pick the rows to
        ' remove.
        targetInterface.Create削除時_関連データリストインスタンス(List_DB削除対象データ, adoObj)

        For Each Data As cデータ_基本 In List_DB削除対象データ
            ' Stops at the first failure without undoing earlier deletions, and the management
            ' update below is then skipped.
            If adoObj.ReflectDeleteToDB(Data.SQL_TblName, Data.SQL_Find) = False Then
                Return False
            End If
        Next
        '----
        '2008/3/20　追加
        mCashManager.Update管理情報_利用者基本(adoObj, mFirstCare_共通情報.Selected利用者Key, False)
        Return True
    End Function

End Class
