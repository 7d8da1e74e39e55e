''' <summary>
''' Wraps a transaction on the shared update connection fc.AdoObj_Upd: LockDB begins it and stamps
''' the computer name into K_管理情報, then UnLockDB commits or CancelLockDB rolls back.
''' </summary>
Module mLock

    Public Function LockDB(ByVal pLockType As en.LOCK_TYPE) As cAdo
        ' A lock already held returns the same object without a second transaction.
        If cAdo.Isロック中 Then Return fc.AdoObj_Upd

        If cAdo.IsCe Then fc.AdoObj_Upd.CloseAll()

        fc.AdoObj_Upd.BeginTransaction()

        fc.AdoObj_Upd.GetRs_Update("K_管理情報", "")
        If fc.AdoObj_Upd.EOF = False Then
            fc.AdoObj_Upd.SetString("更新ユーザー情報", fc.nネットワーク関係.コンピュータ名())
            fc.AdoObj_Upd.Update()
        End If

        Return fc.AdoObj_Upd
    End Function

    Public Sub UnLockDB(ByVal adoObj As cAdo, Optional ByVal updateKanriFldName As String = "", Optional ByVal updateKanriDate As Date = #12:00:00 AM#)
        fc.AdoObj_Upd.CommitTransaction()
    End Sub


    Public Sub CancelLockDB(ByVal adoObj As cAdo)
        fc.AdoObj_Upd.RollbackTransaction()
        adoObj.ErrResetTransaction()
    End Sub

End Module
