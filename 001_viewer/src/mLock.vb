' Wraps the shared fc.AdoObj transaction. LockDB opens one unless one is already running, and
' UnLockDB commits fc.AdoObj. So a LockDB nested inside an open transaction joins it, and the
' first UnLockDB commits everything done so far.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Module mLock
    Public Enum LOCK_TYPE
        LOCK_RIYOSYA
        LOCK_BANK
        LOCK_DAICYO
    End Enum

    Public Function LockDB(ByVal pLockType As LOCK_TYPE) As cAdo

        With fc.AdoObj
            If .isUnderTransactionProcess Then
                Return fc.AdoObj
            End If

            .BeginTransaction()
        End With

        Return fc.AdoObj

    End Function

    Public Sub UnLockDB(ByVal adoObj As cAdo _
    , Optional ByVal updateKanriFldName As String = "" _
    , Optional ByVal updateKanriDate As Date = Nothing _
    )

        ' ロックすることで更新管理情報書き換えは考えず。（いちいち呼び出し元の全てで更新管理を書き込めば良し）
        ' まー、AdoObjのトランザクションは常に使っているので、
        ' UnLock時にコミットしていればOKな思想で良い。

        With fc.AdoObj

            ' 本処理終了
            .CommitTransaction()

        End With

    End Sub

End Module
